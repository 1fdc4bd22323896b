/*
 * Hosts a COM chart control inside a Windows Forms control so .NET code can read its parts, set
 * its scalar properties, call its methods and handle its events. AttachInterfaces casts the hosted
 * object to ITChart and keeps it in ocx, and every wrapped property and method forwards to that
 * reference after a null check. CreateSink builds the connection point from ocx, with an
 * AxTChartEventMulticaster as the ITChartEvents sink, and DetachSink disconnects it. The internal
 * RaiseOnOn... methods find handlers in the inherited Events list under the static key objects and
 * invoke them. Until ocx is set, every wrapped member throws InvalidActiveXStateException instead
 * of reaching the control.
 */
namespace AxTeeChart
{	
	using System.Runtime.InteropServices;
	using System.ComponentModel;
	

	/// <summary>
	/// <para>Representation of the TeeChart's AxTChart component which wraps the 
	///    OLE object.</para>	
	/// </summary>
	[ 
		DesignTimeVisible(true)
		, System.Windows.Forms.AxHost.Clsid("{b6c10489-fb89-11d4-93c9-006008a7eed4}")
		, DefaultEvent("OnAfterDraw") 
	]
	public class AxTChart : AxHostStandIn
	{
		/// <summary>
		/// Each event gets its own key object, compared by reference in the Events list. Two events
		/// sharing one key would share handlers, so every new event needs a new object here.
		/// </summary>
		static object EVENT_ONAFTERDRAW = new object(); 
		/// <summary>
		/// The keys are static, so all instances use the same key objects. Handlers still stay per
		/// instance, because each key only indexes the Events list of the instance being raised on.
		/// </summary>
		static object EVENT_ONBEFOREDRAWSERIES = new object(); 
		static object EVENT_ONBEFOREDRAWAXES = new object(); 
		static object EVENT_ONCLICK = new object(); 
		static object EVENT_ONCLICKAXIS = new object(); 
		static object EVENT_ONCLICKBACKGROUND = new object(); 
		static object EVENT_ONCLICKLEGEND = new object(); 
		static object EVENT_ONCLICKSERIES = new object(); 
		static object EVENT_ONDBLCLICK = new object(); 
		static object EVENT_ONDRAGDROP = new object(); 
		static object EVENT_ONDRAGOVER = new object(); 
		static object EVENT_ONENDDRAG = new object(); 
		static object EVENT_ONENTER = new object(); 
		static object EVENT_ONEXIT = new object(); 
		static object EVENT_ONGETAXISLABEL = new object(); 
		static object EVENT_ONGETLEGENDRECT = new object(); 
		static object EVENT_ONGETNEXTAXISLABEL = new object(); 
		static object EVENT_ONMOUSEDOWN = new object(); 
		static object EVENT_ONMOUSEMOVE = new object(); 
		static object EVENT_ONMOUSEUP = new object(); 
		static object EVENT_ONPAGECHANGE = new object(); 
		static object EVENT_ONRESIZE = new object(); 
		static object EVENT_ONSCROLL = new object(); 
		static object EVENT_ONSTARTDRAG = new object(); 
		static object EVENT_ONUNDOZOOM = new object(); 
		static object EVENT_ONZOOM = new object(); 
		static object EVENT_ONALLOWSCROLL = new object(); 
		static object EVENT_ONGETLEGENDPOS = new object(); 
		static object EVENT_ONGETLEGENDTEXT = new object(); 
		static object EVENT_ONDATABASERECORD = new object(); 
		static object EVENT_ONTIMER = new object(); 
		static object EVENT_ONGETSERIESMARK = new object(); 
		static object EVENT_ONGETSERIESPOINTERSTYLE = new object(); 
		static object EVENT_ONGETSERIESCONTOURLEVEL = new object(); 
		static object EVENT_ONBEFOREDRAWCHART = new object(); 
		static object EVENT_ONSERIESBEFOREDRAWVALUES = new object(); 
		static object EVENT_ONSERIESAFTERDRAWVALUES = new object(); 
		static object EVENT_ONMARKTIPTOOLGETTEXT = new object(); 
		static object EVENT_ONCURSORTOOLCHANGE = new object(); 
		static object EVENT_ONDRAWLINETOOLLINEDRAG = new object(); 
		static object EVENT_ONDRAWLINETOOLNEWLINE = new object(); 
		static object EVENT_ONDRAWLINETOOLDRAGGEDLINE = new object();
		static object EVENT_ONDRAWLINETOOLSELECTLINE = new object(); 
		static object EVENT_ONCALENDARSERIESCHANGE = new object(); 
		/// <summary>
		/// This is the last key. Each event needs a matching key, an add/remove pair that uses it,
		/// and a RaiseOnOn... method that reads it. Handlers can be added under a key that no Raise
		/// method reads, but they never run.
		/// </summary>
		static object EVENT_ONSERIESBEFOREADD = new object(); 

		
		/// <summary>
		/// This stays null until AttachInterfaces succeeds. Every member below checks it first and
		/// throws InvalidActiveXStateException instead of a NullReferenceException.
		/// </summary>
		private TeeChart.ITChart ocx = null;

		/// <summary>
		/// The sink that receives ITChartEvents calls from the control and forwards them to the
		/// RaiseOn... methods of this host.
		/// </summary>
		private AxTChartEventMulticaster eventMulticaster = null;
		/// <summary>
		/// This stays null if CreateSink failed. DetachSink depends on the catch block around
		/// Disconnect to absorb that case.
		/// </summary>
		private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
    
		/// <summary>
		/// The CLSID passed to the base constructor must match the Clsid attribute on the class.
		/// AxHost uses it to create the wrapped control.
		/// </summary>
		public
			AxTChart(): base("b6c10489-fb89-11d4-93c9-006008a7eed4")
		{
			// Routes the host's about-box request to AboutBox below. That call throws while ocx is
			// still null.
			SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox));
		}
		
		/// <summary>
		/// Establishes a ConnectionPoint that lets this control receive event notifications from 
		/// the wrapped OCX object. 
		/// </summary>
		protected override void CreateSink() 
		{
			// Any failure is swallowed, so the control can still be hosted without events.
			// Handlers attached to the On... events then never fire, and no error is reported.
			try
			{
				// The multicaster holds this host so that incoming calls can be raised as events
				// on it.
				eventMulticaster = new AxTChartEventMulticaster(this);
        
				// Hook-up the sink
				cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(TeeChart.ITChartEvents));
			}
			catch
			{
			}
		}

		/// <summary>
		/// Releases the connection point set up in CreateSink.
		/// </summary>
		protected override void DetachSink()
		{
			// The catch also covers the case where cookie is null because CreateSink failed.
			// Disconnect is then skipped silently.
			try
			{
				// Disconnect ends the advise connection made in CreateSink, so the control stops
				// calling into the multicaster. cookie and eventMulticaster are not cleared here,
				// so a later CreateSink simply replaces both.
				cookie.Disconnect();
			}
			catch
			{
			}
		}
    
		/// <summary>
		/// Establish reference to the wrapped OCX object.
		/// </summary>		
		protected override void AttachInterfaces() 
		{
			// If GetOcx returns nothing usable or the cast to ITChart fails, ocx stays null. Every
			// wrapped member then throws InvalidActiveXStateException.
			try
			{
				// CreateSink builds its cookie from ocx. The connection point can only be made
				// after this assignment has succeeded, because a null ocx makes the cookie
				// constructor fail inside CreateSink's empty catch.
				ocx = (TeeChart.ITChart)this.GetOcx();
			}
			catch {}
		}
		
		/// <summary>
		/// The object-valued parts are Browsable(false) and Hidden. They do not appear in the
		/// property grid and are never written into designer-generated code. They are only read at
		/// run time, through the live control.
		/// </summary>
		[DispId(1), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IAspect Aspect
		{
			// The getter asks the control each time it is read. The host keeps no field for
			// Aspect, so the value always comes from the live control.
			get
			{
				// The same null guard opens every member. The name and kind passed to the
				// exception identify which call was made before the control existed.
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Aspect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				// The interface reference is returned as the control hands it out. Changes made
				// through it act on the control directly, with nothing in this host to update or
				// keep in step.
				return ocx.Aspect;
			}			
		}

		/// <summary>
		/// Axis has only a getter, like the other Browsable(false) parts. Callers change axis
		/// settings through members of the returned IAxes, because no new axes object can be
		/// assigned here.
		/// </summary>
		[DispId(2), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IAxes Axis
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Axis", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Axis;
			}			
		}

		/// <summary>
		/// Canvas is returned the same way. The host does no drawing of its own, so anything drawn
		/// through the returned ICanvas is done by the control.
		/// </summary>
		[DispId(3), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.ICanvas Canvas
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Canvas", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Canvas;
			}			
		}

		/// <summary>
		/// Scalar properties without Browsable(false) still show in the property grid. Hidden keeps
		/// them out of designer code, so any value set here is not saved with the form.
		/// </summary>
		[DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ClipPoints
		{
			// The value goes to the control unchecked. The getter below reads it back from the
			// control, not from a copy kept here.
			set
			{
				// The setter passes PropertySet as the kind, which lets the exception tell a
				// failed write apart from a failed read of the same property.
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClipPoints", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ClipPoints = value;
			}
			// The getter and setter each test ocx on their own. Once AttachInterfaces has set ocx,
			// both work without any further setup from this class.
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClipPoints", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ClipPoints;
			}
		}

		/// <summary>
		/// The Ctl prefix on this and the following properties keeps them from hiding the
		/// same-named members of Control (Cursor, Enabled, Height, Left, Top, Visible, Width).
		/// Those members size and place the host window itself. These set the wrapped control's own
		/// values.
		/// </summary>
		[DispId(5), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short CtlCursor
		{
			// The short is the control's own cursor id and is passed through unchanged. No mapping
			// to or from System.Windows.Forms.Cursor happens in either direction.
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				// The value goes to the control's own Cursor, not the Windows Forms Cursor of the
				// host.
				ocx.Cursor = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				// The getter returns the control's short id as it is. A caller that wants a
				// Windows Forms cursor has to map the value itself.
				return ocx.Cursor;
			}
		}
		
		[DispId(6), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short DragCursor
		{
			// DragCursor uses the same kind of short id as CtlCursor and is also forwarded
			// unchanged. It keeps its plain name because Control has no DragCursor member to
			// collide with.
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DragCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.DragCursor = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DragCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.DragCursor;
			}
		}

		/// <summary>
		/// The type is the control's EDragMode enum, not a Windows Forms type. Control has no
		/// DragMode property, so this member needs no Ctl prefix either.
		/// </summary>
		[DispId(7), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.EDragMode DragMode
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DragMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.DragMode = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DragMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.DragMode;
			}
		}

		/// <summary>
		/// Setting CtlEnabled changes only the flag inside the wrapped control. Control.Enabled of
		/// the host window is not touched, so the two can disagree.
		/// </summary>
		[DispId(8), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool CtlEnabled
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Enabled = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				// The getter reads the control's flag, not the host's. After CtlEnabled = false,
				// Enabled on the host can still read true.
				return ocx.Enabled;
			}
		}

		/// <summary>
		/// Export hands back the control's export object. Any file or stream work is done by the
		/// control through that object, not by this host.
		/// </summary>
		[DispId(9), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IExport Export
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Export", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Export;
			}			
		}

		/// <summary>
		/// Footer, Header, SubHeader and SubFooter all return ITitles. The DispId and the control
		/// member each getter reads are what set them apart.
		/// </summary>
		[DispId(10), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.ITitles Footer
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Footer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Footer;
			}			
		}

		/// <summary>
		/// Frame comes back as an IPen. Settings are changed on the returned pen, because this
		/// wrapper offers no setter for Frame.
		/// </summary>
		[DispId(11), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IPen Frame
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Frame", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Frame;
			}			
		}

		/// <summary>
		/// DispId 22 sits out of order among its neighbours. The attribute, not the member's
		/// position in this file, ties Header to the control's dispatch id.
		/// </summary>
		[DispId(22), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.ITitles Header
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Header", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Header;
			}			
		}

		[DispId(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CtlHeight
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				// Setting this does not go through Control.Height, so the host window's bounds and
				// the control's height can differ.
				ocx.Height = value;
			}
			// The getter reads the control's stored height. After CtlHeight has been set, it need
			// not equal Control.Height of the host.
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Height;
			}
		}

		/// <summary>
		/// Import returns the control's import object. What gets loaded, and how, is decided
		/// entirely by the control.
		/// </summary>
		[DispId(13), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IImport Import
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Import", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Import;
			}			
		}

		/// <summary>
		/// CtlLeft writes to the control's Left. The host's Control.Left and Location stay where
		/// they are.
		/// </summary>
		[DispId(14), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CtlLeft
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Left = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Left;
			}
		}

		/// <summary>
		/// Legend is returned as the control's ILegend. Legend-related events such as
		/// OnGetLegendText and OnClickLegend come in separately, through the event sink.
		/// </summary>
		[DispId(15), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.ILegend Legend
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Legend", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Legend;
			}			
		}

		/// <summary>
		/// Page is a getter only. OnPageChange further down is the event raised through the sink;
		/// reading Page itself raises nothing.
		/// </summary>
		[DispId(16), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IPage Page
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Page", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Page;
			}			
		}

		/// <summary>
		/// Panel returns the control's IPanel with the same null guard and no caching.
		/// </summary>
		[DispId(17), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IPanel Panel
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Panel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Panel;
			}			
		}

		/// <summary>
		/// Printer returns the control's IPrinter. Printing goes through that object, not through
		/// this host.
		/// </summary>
		[DispId(18), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IPrinter Printer
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Printer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Printer;
			}			
		}

		/// <summary>
		/// Scroll returns the control's IScroll settings object. Scrolling notifications reach
		/// handlers through OnScroll and OnAllowScroll.
		/// </summary>
		[DispId(19), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IScroll Scroll
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Scroll", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Scroll;
			}			
		}

		/// <summary>
		/// Read-only. The count changes only through AddSeries, CloneSeries, RemoveSeries,
		/// RemoveAllSeries and similar calls.
		/// </summary>
		[DispId(21), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int SeriesCount
		{
			// The count is read from the control on every access. A value cached across AddSeries,
			// CloneSeries or RemoveSeries calls can therefore be stale.
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SeriesCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.SeriesCount;
			}			
		}

		/// <summary>
		/// CtlTop writes to the control's Top and leaves the host's Control.Top and Location
		/// unchanged.
		/// </summary>
		[DispId(23), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CtlTop
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Top = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Top;
			}
		}

		/// <summary>
		/// CtlVisible sets only the wrapped control's Visible. Control.Visible of the host window
		/// is left as it is.
		/// </summary>
		[DispId(24), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool CtlVisible
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Visible = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Visible;
			}
		}

		/// <summary>
		/// Walls returns the control's IWalls without any caching in this host.
		/// </summary>
		[DispId(25), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IWalls Walls
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Walls", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Walls;
			}			
		}

		/// <summary>
		/// CtlWidth writes to the control's Width. Control.Width of the host is not changed by this
		/// setter.
		/// </summary>
		[DispId(26), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CtlWidth
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Width = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Width;
			}
		}

		/// <summary>
		/// Zoom returns the control's IZoom. Zoom changes are reported through OnZoom and
		/// OnUndoZoom, not through this property.
		/// </summary>
		[DispId(27), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IZoom Zoom
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Zoom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Zoom;
			}			
		}

		/// <summary>
		/// TimerEnabled and TimerInterval drive the OnTimer event below. Nothing fires on a timer
		/// unless a handler is attached there.
		/// </summary>
		[DispId(43), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool TimerEnabled
		{
			// The flag is forwarded unchanged. Whether a timer runs after it is set is handled by
			// the control.
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TimerEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.TimerEnabled = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TimerEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.TimerEnabled;
			}
		}
		
		/// <summary>
		/// The int goes to the control unchecked. Zero or negative values are passed on as they
		/// are, and the control alone decides how to treat them.
		/// </summary>
		[DispId(44), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int TimerInterval
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TimerInterval", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.TimerInterval = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TimerInterval", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.TimerInterval;
			}
		}
		
		/// <summary>
		/// AutoRepaint is forwarded unchanged. Repaint further down is the explicit call that asks
		/// the control to redraw.
		/// </summary>
		[DispId(45), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AutoRepaint
		{
			set
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoRepaint", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AutoRepaint = value;
			}
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoRepaint", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AutoRepaint;
			}
		}

		/// <summary>
		/// Environment returns the control's IEnvironment object, with the same guard and no
		/// caching.
		/// </summary>
		[DispId(47), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IEnvironment Environment
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Environment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Environment;
			}			
		}

		/// <summary>
		/// ChartLink has no Browsable(false), so the property grid lists it. It has no setter, so
		/// the grid can only read it.
		/// </summary>
		[DispId(48), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int ChartLink
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ChartLink;
			}			
		}

		/// <summary>
		/// MousePosition is read from the control at the moment of the call. Two reads can differ
		/// if the control's value changes between them.
		/// </summary>
		[DispId(49), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.ITeePoint2D MousePosition
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MousePosition;
			}			
		}
		
		/// <summary>
		/// Tools returns the control's tool list. Events such as OnMarkTipToolGetText and
		/// OnCursorToolChange arrive through the sink, not through this object.
		/// </summary>
		[DispId(51), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.IToolList Tools
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Tools", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Tools;
			}			
		}

		/// <summary>
		/// SubHeader returns the control's ITitles in the same way as Header.
		/// </summary>
		[DispId(52), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.ITitles SubHeader
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SubHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.SubHeader;
			}			
		}

		/// <summary>
		/// SubFooter returns the control's ITitles in the same way as Footer.
		/// </summary>
		[DispId(53), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TeeChart.ITitles SubFooter
		{
			get
			{
				if( ocx == null ) 
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SubFooter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.SubFooter;
			}			
		}

		/// <summary>
		/// The handlers for every event live in the inherited Events list, keyed by the static
		/// objects above. The accessors are Synchronized, so add and remove lock on this instance
		/// and cannot interleave with each other.
		/// </summary>
		public event System.EventHandler OnAfterDraw
		{
			// AddHandler combines delegates under the key. Adding the same handler twice makes it
			// run twice on each raise.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONAFTERDRAW, value); }
			
			// RemoveHandler removes one occurrence of the delegate. Removing a handler that was
			// never added leaves the list unchanged.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONAFTERDRAW, value); }		
		}

		/// <summary>
		/// The delegate is read from the list once into a local before the null check. If no
		/// handler was ever added, the lookup yields null and the event is dropped.
		/// </summary>
		internal void RaiseOnOnAfterDraw(object sender, System.EventArgs e)
		{
			// Handlers run in the order they were added, on the thread that called this method. An
			// exception from one handler stops the ones after it and propagates back to the
			// caller.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONAFTERDRAW]); 
			if (eh != null) 
				eh(sender, e);
		}

		/// <summary>
		/// OnBeforeDrawSeries follows the same add and remove pattern with its own key.
		/// </summary>
		public event System.EventHandler OnBeforeDrawSeries
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONBEFOREDRAWSERIES, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONBEFOREDRAWSERIES, value); }		
		}

		internal void RaiseOnOnBeforeDrawSeries(object sender, System.EventArgs e)
		{
			// This read does not take the lock that the add and remove accessors take. Delegates
			// are immutable, so the local still holds a complete handler list even if one is added
			// or removed meanwhile.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONBEFOREDRAWSERIES]); 
			if (eh != null) 
				eh(sender, e);
		}

		/// <summary>
		/// OnBeforeDrawAxes has its own key, so its handlers are kept apart from those of the other
		/// draw events.
		/// </summary>
		public event System.EventHandler OnBeforeDrawAxes
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONBEFOREDRAWAXES, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONBEFOREDRAWAXES, value); }		
		}

		internal void RaiseOnOnBeforeDrawAxes(object sender, System.EventArgs e)
		{
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONBEFOREDRAWAXES]); 
			// With no handler attached, nothing is called and the event is dropped.
			if (eh != null) 
				eh(sender, e);
		}

		/// <summary>
		/// OnClick carries plain EventArgs, so a handler gets no click position from it.
		/// OnMouseDown and OnMouseUp have their own argument types.
		/// </summary>
		public event System.EventHandler OnClick
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONCLICK, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONCLICK, value); }		
		}

		internal void RaiseOnOnClick(object sender, System.EventArgs e)
		{
			// sender and e are passed on unchanged. This method does not replace the sender with
			// this host.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONCLICK]); 
			if (eh != null) 
				eh(sender, e);
		}

		/// <summary>
		/// Events with their own handler types carry the control's arguments in the matching
		/// ...Event object. The others pass plain EventArgs.
		/// </summary>
		public event ITChartEvents_OnClickAxisEventHandler OnClickAxis	
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONCLICKAXIS, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONCLICKAXIS, value); }		
		}

		internal void RaiseOnOnClickAxis(object sender, ITChartEvents_OnClickAxisEvent e)
		{
			// The cast cannot fail for this key, because the add accessor only accepts
			// ITChartEvents_OnClickAxisEventHandler and only that accessor stores under
			// EVENT_ONCLICKAXIS.
			ITChartEvents_OnClickAxisEventHandler eh = (ITChartEvents_OnClickAxisEventHandler)(Events[EVENT_ONCLICKAXIS]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnClickBackgroundEventHandler OnClickBackground	
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONCLICKBACKGROUND, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONCLICKBACKGROUND, value); }		
		}

		internal void RaiseOnOnClickBackground(object sender, ITChartEvents_OnClickBackgroundEvent e)
		{
			// The same typed lookup is used here. Every handler gets the same e object that was
			// passed in.
			ITChartEvents_OnClickBackgroundEventHandler eh = (ITChartEvents_OnClickBackgroundEventHandler)(Events[EVENT_ONCLICKBACKGROUND]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnClickLegendEventHandler OnClickLegend		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONCLICKLEGEND, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONCLICKLEGEND, value); }		
		}

		internal void RaiseOnOnClickLegend(object sender, ITChartEvents_OnClickLegendEvent e)
		{
			// If OnClickLegend has no handler, the legend click is dropped here without any
			// effect.
			ITChartEvents_OnClickLegendEventHandler eh = (ITChartEvents_OnClickLegendEventHandler)(Events[EVENT_ONCLICKLEGEND]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnClickSeriesEventHandler OnClickSeries			
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONCLICKSERIES, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONCLICKSERIES, value); }		
		}

		internal void RaiseOnOnClickSeries(object sender, ITChartEvents_OnClickSeriesEvent e)
		{
			// Handlers for a series click run one after another, with the same sender and e.
			ITChartEvents_OnClickSeriesEventHandler eh = (ITChartEvents_OnClickSeriesEventHandler)(Events[EVENT_ONCLICKSERIES]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnDblClick
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDBLCLICK, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDBLCLICK, value); }		
		}

		internal void RaiseOnOnDblClick(object sender, System.EventArgs e)
		{
			// OnDblClick uses plain EventArgs, like OnClick.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONDBLCLICK]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnDragDropEventHandler OnDragDrop				
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDRAGDROP, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDRAGDROP, value); }		
		}

		internal void RaiseOnOnDragDrop(object sender, ITChartEvents_OnDragDropEvent e)
		{
			// The drop arguments reach handlers exactly as this method received them.
			ITChartEvents_OnDragDropEventHandler eh = (ITChartEvents_OnDragDropEventHandler)(Events[EVENT_ONDRAGDROP]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnDragOverEventHandler OnDragOver				
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDRAGOVER, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDRAGOVER, value); }		
		}

		internal void RaiseOnOnDragOver(object sender, ITChartEvents_OnDragOverEvent e)
		{
			// OnDragOver arguments are passed through in the same way. Any change a handler makes
			// stays in the e object.
			ITChartEvents_OnDragOverEventHandler eh = (ITChartEvents_OnDragOverEventHandler)(Events[EVENT_ONDRAGOVER]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnEndDragEventHandler OnEndDrag					
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONENDDRAG, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONENDDRAG, value); }		
		}

		internal void RaiseOnOnEndDrag(object sender, ITChartEvents_OnEndDragEvent e)
		{
			// OnEndDrag uses its own typed event object and its own key.
			ITChartEvents_OnEndDragEventHandler eh = (ITChartEvents_OnEndDragEventHandler)(Events[EVENT_ONENDDRAG]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnEnter
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONENTER, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONENTER, value); }		
		}

		internal void RaiseOnOnEnter(object sender, System.EventArgs e)
		{
			// OnEnter carries plain EventArgs and has its own key, separate from any focus events
			// of the host.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONENTER]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnExit
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONEXIT, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONEXIT, value); }		
		}

		internal void RaiseOnOnExit(object sender, System.EventArgs e)
		{
			// OnExit works the same way as OnEnter, with its own key.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONEXIT]); 
			if (eh != null) 
				eh(sender, e);
		}

		/// <summary>
		/// Any changes a handler makes to the label in the event object go back only through that
		/// object. This method adds no handling of its own.
		/// </summary>
		public event ITChartEvents_OnGetAxisLabelEventHandler OnGetAxisLabel		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETAXISLABEL, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETAXISLABEL, value); }		
		}

		internal void RaiseOnOnGetAxisLabel(object sender, ITChartEvents_OnGetAxisLabelEvent e)
		{
			// Each handler sees what earlier handlers wrote into e, because they all share the
			// same e.
			ITChartEvents_OnGetAxisLabelEventHandler eh = (ITChartEvents_OnGetAxisLabelEventHandler)(Events[EVENT_ONGETAXISLABEL]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnGetLegendRectEventHandler OnGetLegendRect		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETLEGENDRECT, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETLEGENDRECT, value); }		
		}

		internal void RaiseOnOnGetLegendRect(object sender, ITChartEvents_OnGetLegendRectEvent e)
		{
			// The legend rectangle values go through e. With no handler attached, e is left
			// untouched here.
			ITChartEvents_OnGetLegendRectEventHandler eh = (ITChartEvents_OnGetLegendRectEventHandler)(Events[EVENT_ONGETLEGENDRECT]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnGetNextAxisLabelEventHandler OnGetNextAxisLabel
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETNEXTAXISLABEL, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETNEXTAXISLABEL, value); }		
		}

		internal void RaiseOnOnGetNextAxisLabel(object sender, ITChartEvents_OnGetNextAxisLabelEvent e)
		{
			// OnGetNextAxisLabel is raised in the same way as OnGetAxisLabel, but under its own
			// key and handler type.
			ITChartEvents_OnGetNextAxisLabelEventHandler eh = (ITChartEvents_OnGetNextAxisLabelEventHandler)(Events[EVENT_ONGETNEXTAXISLABEL]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnMouseDownEventHandler OnMouseDown				
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONMOUSEDOWN, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONMOUSEDOWN, value); }		
		}

		internal void RaiseOnOnMouseDown(object sender, ITChartEvents_OnMouseDownEvent e)
		{
			// Mouse-down arguments are forwarded unchanged to every attached handler.
			ITChartEvents_OnMouseDownEventHandler eh = (ITChartEvents_OnMouseDownEventHandler)(Events[EVENT_ONMOUSEDOWN]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnMouseMoveEventHandler OnMouseMove				
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONMOUSEMOVE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONMOUSEMOVE, value); }		
		}

		internal void RaiseOnOnMouseMove(object sender, ITChartEvents_OnMouseMoveEvent e)
		{
			// OnMouseMove goes through this lookup every time it is raised. With no handler
			// attached, the cost is one lookup and a null check.
			ITChartEvents_OnMouseMoveEventHandler eh = (ITChartEvents_OnMouseMoveEventHandler)(Events[EVENT_ONMOUSEMOVE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnMouseUpEventHandler OnMouseUp					
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONMOUSEUP, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONMOUSEUP, value); }		
		}

		internal void RaiseOnOnMouseUp(object sender, ITChartEvents_OnMouseUpEvent e)
		{
			// Mouse-up arguments are forwarded the same way as mouse-down.
			ITChartEvents_OnMouseUpEventHandler eh = (ITChartEvents_OnMouseUpEventHandler)(Events[EVENT_ONMOUSEUP]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnPageChange
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONPAGECHANGE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONPAGECHANGE, value); }		
		}

		internal void RaiseOnOnPageChange(object sender, System.EventArgs e)
		{
			// OnPageChange carries plain EventArgs, so a handler reads the new page through the
			// Page property.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONPAGECHANGE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnResize
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONRESIZE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONRESIZE, value); }		
		}

		internal void RaiseOnOnResize(object sender, System.EventArgs e)
		{
			// OnResize carries plain EventArgs. It is kept in this instance's Events list under
			// EVENT_ONRESIZE.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONRESIZE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnScroll
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONSCROLL, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONSCROLL, value); }		
		}

		internal void RaiseOnOnScroll(object sender, System.EventArgs e)
		{
			// OnScroll carries plain EventArgs. The scroll settings themselves are reached through
			// the Scroll property.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONSCROLL]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnStartDrag
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONSTARTDRAG, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONSTARTDRAG, value); }		
		}

		internal void RaiseOnOnStartDrag(object sender, System.EventArgs e)
		{
			// OnStartDrag carries plain EventArgs, while OnEndDrag has a typed argument object.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONSTARTDRAG]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnUndoZoom
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONUNDOZOOM, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONUNDOZOOM, value); }		
		}

		internal void RaiseOnOnUndoZoom(object sender, System.EventArgs e)
		{
			// OnUndoZoom carries plain EventArgs. The zoom state is read through the Zoom
			// property.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONUNDOZOOM]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnZoom
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONZOOM, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONZOOM, value); }		
		}

		internal void RaiseOnOnZoom(object sender, System.EventArgs e)
		{
			// OnZoom fires whatever handlers are attached when the control reports a zoom through
			// the sink.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONZOOM]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnAllowScrollEventHandler OnAllowScroll			
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONALLOWSCROLL, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONALLOWSCROLL, value); }		
		}

		internal void RaiseOnOnAllowScroll(object sender, ITChartEvents_OnAllowScrollEvent e)
		{
			// OnAllowScroll passes a typed e. Anything a handler writes into it stays in that
			// object, and this method does nothing with it afterwards.
			ITChartEvents_OnAllowScrollEventHandler eh = (ITChartEvents_OnAllowScrollEventHandler)(Events[EVENT_ONALLOWSCROLL]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnGetLegendPosEventHandler OnGetLegendPos		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETLEGENDPOS, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETLEGENDPOS, value); }		
		}

		internal void RaiseOnOnGetLegendPos(object sender, ITChartEvents_OnGetLegendPosEvent e)
		{
			// OnGetLegendPos goes through the same typed lookup and null check.
			ITChartEvents_OnGetLegendPosEventHandler eh = (ITChartEvents_OnGetLegendPosEventHandler)(Events[EVENT_ONGETLEGENDPOS]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnGetLegendTextEventHandler OnGetLegendText			
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETLEGENDTEXT, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETLEGENDTEXT, value); }		
		}

		internal void RaiseOnOnGetLegendText(object sender, ITChartEvents_OnGetLegendTextEvent e)
		{
			// All legend-text handlers share one e, so the last handler to write into it decides
			// what is left there.
			ITChartEvents_OnGetLegendTextEventHandler eh = (ITChartEvents_OnGetLegendTextEventHandler)(Events[EVENT_ONGETLEGENDTEXT]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnDatabaseRecordEventHandler OnDatabaseRecord		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDATABASERECORD, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDATABASERECORD, value); }		
		}

		internal void RaiseOnOnDatabaseRecord(object sender, ITChartEvents_OnDatabaseRecordEvent e)
		{
			// OnDatabaseRecord has its own key and typed arguments. Nothing here touches a data
			// source.
			ITChartEvents_OnDatabaseRecordEventHandler eh = (ITChartEvents_OnDatabaseRecordEventHandler)(Events[EVENT_ONDATABASERECORD]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnTimer
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONTIMER, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONTIMER, value); }		
		}

		internal void RaiseOnOnTimer(object sender, System.EventArgs e)
		{
			// OnTimer is the event that TimerEnabled and TimerInterval relate to. This method only
			// invokes the handlers attached at the moment it runs.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONTIMER]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnGetSeriesMarkEventHandler OnGetSeriesMark		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETSERIESMARK, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETSERIESMARK, value); }		
		}

		internal void RaiseOnOnGetSeriesMark(object sender, ITChartEvents_OnGetSeriesMarkEvent e)
		{
			// OnGetSeriesMark passes a typed e through unchanged to every handler.
			ITChartEvents_OnGetSeriesMarkEventHandler eh = (ITChartEvents_OnGetSeriesMarkEventHandler)(Events[EVENT_ONGETSERIESMARK]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnGetSeriesPointerStyleEventHandler OnGetSeriesPointerStyle	
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETSERIESPOINTERSTYLE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETSERIESPOINTERSTYLE, value); }		
		}

		internal void RaiseOnOnGetSeriesPointerStyle(object sender, ITChartEvents_OnGetSeriesPointerStyleEvent e)
		{
			// OnGetSeriesPointerStyle uses the same pattern with its own key.
			ITChartEvents_OnGetSeriesPointerStyleEventHandler eh = (ITChartEvents_OnGetSeriesPointerStyleEventHandler)(Events[EVENT_ONGETSERIESPOINTERSTYLE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnGetSeriesContourLevelEventHandler OnGetSeriesContourLevel		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONGETSERIESCONTOURLEVEL, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONGETSERIESCONTOURLEVEL, value); }		
		}

		internal void RaiseOnOnGetSeriesContourLevel(object sender, ITChartEvents_OnGetSeriesContourLevelEvent e)
		{
			// OnGetSeriesContourLevel handlers all get the one e passed in.
			ITChartEvents_OnGetSeriesContourLevelEventHandler eh = (ITChartEvents_OnGetSeriesContourLevelEventHandler)(Events[EVENT_ONGETSERIESCONTOURLEVEL]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnBeforeDrawChart
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONBEFOREDRAWCHART, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONBEFOREDRAWCHART, value); }		
		}

		internal void RaiseOnOnBeforeDrawChart(object sender, System.EventArgs e)
		{
			// OnBeforeDrawChart carries plain EventArgs, unlike OnSeriesBeforeDrawValues, which
			// has typed arguments.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONBEFOREDRAWCHART]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnSeriesBeforeDrawValuesEventHandler OnSeriesBeforeDrawValues
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONSERIESBEFOREDRAWVALUES, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONSERIESBEFOREDRAWVALUES, value); }		
		}

		internal void RaiseOnOnSeriesBeforeDrawValues(object sender, ITChartEvents_OnSeriesBeforeDrawValuesEvent e)
		{
			// OnSeriesBeforeDrawValues uses a typed e, and its handlers run in the order they were
			// added.
			ITChartEvents_OnSeriesBeforeDrawValuesEventHandler eh = (ITChartEvents_OnSeriesBeforeDrawValuesEventHandler)(Events[EVENT_ONSERIESBEFOREDRAWVALUES]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnSeriesAfterDrawValuesEventHandler OnSeriesAfterDrawValues	
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONSERIESAFTERDRAWVALUES, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONSERIESAFTERDRAWVALUES, value); }		
		}

		internal void RaiseOnOnSeriesAfterDrawValues(object sender, ITChartEvents_OnSeriesAfterDrawValuesEvent e)
		{
			// OnSeriesAfterDrawValues is the typed counterpart that follows the before-draw event,
			// under its own key.
			ITChartEvents_OnSeriesAfterDrawValuesEventHandler eh = (ITChartEvents_OnSeriesAfterDrawValuesEventHandler)(Events[EVENT_ONSERIESAFTERDRAWVALUES]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnMarkTipToolGetTextEventHandler OnMarkTipToolGetText		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONMARKTIPTOOLGETTEXT, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONMARKTIPTOOLGETTEXT, value); }		
		}

		internal void RaiseOnOnMarkTipToolGetText(object sender, ITChartEvents_OnMarkTipToolGetTextEvent e)
		{
			// Any tip text set by a handler stays in e. This method returns nothing itself.
			ITChartEvents_OnMarkTipToolGetTextEventHandler eh = (ITChartEvents_OnMarkTipToolGetTextEventHandler)(Events[EVENT_ONMARKTIPTOOLGETTEXT]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnCursorToolChangeEventHandler OnCursorToolChange		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONCURSORTOOLCHANGE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONCURSORTOOLCHANGE, value); }		
		}

		internal void RaiseOnOnCursorToolChange(object sender, ITChartEvents_OnCursorToolChangeEvent e)
		{
			// OnCursorToolChange passes the control's cursor tool arguments through unchanged.
			ITChartEvents_OnCursorToolChangeEventHandler eh = (ITChartEvents_OnCursorToolChangeEventHandler)(Events[EVENT_ONCURSORTOOLCHANGE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnDrawLineToolLineDrag		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDRAWLINETOOLLINEDRAG, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDRAWLINETOOLLINEDRAG, value); }		
		}

		internal void RaiseOnOnDrawLineToolLineDrag(object sender, System.EventArgs e)
		{
			// OnDrawLineToolLineDrag is one of four draw-line events that carry plain EventArgs,
			// each under its own key.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONDRAWLINETOOLLINEDRAG]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnDrawLineToolNewLine
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDRAWLINETOOLNEWLINE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDRAWLINETOOLNEWLINE, value); }		
		}

		internal void RaiseOnOnDrawLineToolNewLine(object sender, System.EventArgs e)
		{
			// OnDrawLineToolNewLine gives handlers no line details. Only sender and an EventArgs
			// are passed.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONDRAWLINETOOLNEWLINE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnDrawLineToolDraggedLine
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDRAWLINETOOLDRAGGEDLINE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDRAWLINETOOLDRAGGEDLINE, value); }		
		}

		internal void RaiseOnOnDrawLineToolDraggedLine(object sender, System.EventArgs e)
		{
			// OnDrawLineToolDraggedLine uses plain EventArgs in the same way.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONDRAWLINETOOLDRAGGEDLINE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event System.EventHandler OnDrawLineToolSelectLine	
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONDRAWLINETOOLSELECTLINE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONDRAWLINETOOLSELECTLINE, value); }		
		}

		internal void RaiseOnOnDrawLineToolSelectLine(object sender, System.EventArgs e)
		{
			// OnDrawLineToolSelectLine is the last of the four plain draw-line events.
			System.EventHandler eh = (System.EventHandler)(Events[EVENT_ONDRAWLINETOOLSELECTLINE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnCalendarSeriesChangeEventHandler OnCalendarSeriesChange		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONCALENDARSERIESCHANGE, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONCALENDARSERIESCHANGE, value); }		
		}

		internal void RaiseOnOnCalendarSeriesChange(object sender, ITChartEvents_OnCalendarSeriesChangeEvent e)
		{
			// OnCalendarSeriesChange carries its own typed arguments under its own key.
			ITChartEvents_OnCalendarSeriesChangeEventHandler eh = (ITChartEvents_OnCalendarSeriesChangeEventHandler)(Events[EVENT_ONCALENDARSERIESCHANGE]); 
			if (eh != null) 
				eh(sender, e);
		}

		public event ITChartEvents_OnSeriesBeforeAddEventHandler OnSeriesBeforeAdd		
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add{ Events.AddHandler(EVENT_ONSERIESBEFOREADD, value); }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove { Events.RemoveHandler(EVENT_ONSERIESBEFOREADD, value); }		
		}

		internal void RaiseOnOnSeriesBeforeAdd(object sender, ITChartEvents_OnSeriesBeforeAddEvent e)
		{
			// OnSeriesBeforeAdd is the last raise method. A new event would add a key, an event
			// and a method like this one.
			ITChartEvents_OnSeriesBeforeAddEventHandler eh = (ITChartEvents_OnSeriesBeforeAddEventHandler)(Events[EVENT_ONSERIESBEFOREADD]); 
			if (eh != null) 
				eh(sender, e);
		}

		/// <summary>
		/// Passes the four edges straight through. No check is made here that left is below right
		/// or that top is below bottom.
		/// </summary>
		public virtual void ChartRect(int left, int top, int right, int bottom)
		{
			// Methods pass MethodInvoke as the kind, which sets them apart from property failures
			// in the exception.
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// The four ints go to the control in the order left, top, right, bottom.
			ocx.ChartRect(left, top, right, bottom);
		}
		
		public virtual void ClearChart()
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearChart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// ClearChart hands the whole clearing step to the control. This host keeps no state
			// that would need resetting.
			ocx.ClearChart();
		}

		public virtual void RefreshData()
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RefreshData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// RefreshData forwards the call and returns nothing. Any result shows up in the
			// control's own state.
			ocx.RefreshData();
		}

		/// <summary>
		/// Series and get_aSeries both take an index and return the control's ISeries. Neither
		/// checks the index against SeriesCount here; range handling is left to the control.
		/// </summary>
		public virtual TeeChart.ISeries Series(int seriesIndex)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Series", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// The returned ISeries is the control's object. Changes made through it act on that
			// series directly.
			TeeChart.ISeries ret= ocx.Series(seriesIndex); 
			return ret;
		}

		public virtual TeeChart.ISeries get_aSeries(int seriesIndex)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_aSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// get_aSeries takes the same index and returns the same type as Series, but calls the
			// control's get_aSeries member.
			TeeChart.ISeries ret= ocx.get_aSeries(seriesIndex); 
			return ret;
		}

		public virtual void AboutBox()
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// This method is also the one registered as the about-box delegate in the constructor,
			// so designer requests and direct calls take the same path.
			ocx.AboutBox();
		}

		/// <summary>
		/// Returns whatever int the control reports for the new series. After this call,
		/// SeriesCount is the value to use for later index-based calls.
		/// </summary>
		public virtual int AddSeries(TeeChart.ESeriesClass seriesClass)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// The int is returned exactly as the control gives it, with no range check or
			// adjustment.
			int ret= ocx.AddSeries(seriesClass); 
			return ret;
		}

		public virtual void ChangeSeriesType(int seriesIndex, TeeChart.ESeriesClass newSeriesType)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeSeriesType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// ChangeSeriesType passes the index and new series class through unchecked.
			ocx.ChangeSeriesType(seriesIndex, newSeriesType);
		}

		/// <summary>
		/// Returns the int the control reports for the copy. The source index is passed through
		/// unchecked.
		/// </summary>
		public virtual int CloneSeries(int sourceSeriesIndex)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CloneSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// CloneSeries returns the control's result unchanged.
			int ret= ocx.CloneSeries(sourceSeriesIndex); 
			return ret;
		}

		/// <summary>
		/// dC is passed to the control as a plain int handle. Its lifetime stays with the caller.
		/// </summary>
		public virtual void Draw(int dC, int left, int top, int right, int bottom)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// ChartRect and Draw take the same four edges in the same order. Draw also passes dC
			// in front of them.
			ocx.Draw(dC, left, top, right, bottom);
		}

		/// <summary>
		/// Both indexes pass through unchecked. If they are equal, the result is whatever the
		/// control does with that.
		/// </summary>
		public virtual void ExchangeSeries(int series1, int series2)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExchangeSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// ExchangeSeries swaps by index only, so any index held by a caller now refers to the
			// other series.
			ocx.ExchangeSeries(series1, series2);
		}

		public virtual double GetDateTimeStep(TeeChart.EDateTimeStep dateTimeStep)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDateTimeStep", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// The control's result is cast to double before it is returned.
			double ret=(double) ocx.GetDateTimeStep(dateTimeStep); 
			// The result depends only on the EDateTimeStep passed in. The host adds no caching or
			// conversion beyond the cast.
			return ret;
		}

		/// <summary>
		/// The control returns an OLE color as uint. GetColorFromOleColor converts it to a
		/// System.Drawing.Color, so callers never see the raw value.
		/// </summary>
		public virtual System.Drawing.Color GetFreeSeriesColor(bool checkBackgroundColor)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFreeSeriesColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// The control returns its color as an OLE value in a uint.
			uint ret= ocx.GetFreeSeriesColor(checkBackgroundColor); 			
			// An OLE color is packed as 0x00BBGGRR, so 0x000000FF comes out as a Color with R 255,
			// G 0, B 0.
			System.Drawing.Color myColor = System.Windows.Forms.AxHost.GetColorFromOleColor(ret);
			return myColor;
		}

		public virtual TeeChart.ISeries GetLabelsSeries(TeeChart.EAxisType destAxis)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLabelsSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			TeeChart.ISeries ret= ocx.GetLabelsSeries(destAxis); 
			return ret;
		}

		/// <summary>
		/// Unlike GetFreeSeriesColor, this takes the color as a raw OLE uint. A
		/// System.Drawing.Color must be converted before it is passed in.
		/// </summary>
		public virtual bool IsFreeSeriesColor(uint aColor, bool checkBackgroundColor)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsFreeSeriesColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// AxHost.GetOleColorFromColor is the reverse of the helper used in GetFreeSeriesColor,
			// and turns a System.Drawing.Color into the uint this method takes.
			bool ret= ocx.IsFreeSeriesColor(aColor, checkBackgroundColor); 
			return ret;
		}

		public virtual void RemoveAllSeries()
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveAllSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// RemoveAllSeries leaves the index-based calls with no valid series until AddSeries or
			// CloneSeries is called again.
			ocx.RemoveAllSeries();
		}

		/// <summary>
		/// Index-based: removing a series can change the indexes of those after it, so cached
		/// indexes may no longer point at the same series.
		/// </summary>
		public virtual void RemoveSeries(int seriesIndex)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// seriesIndex goes to the control unchecked. SeriesCount read afterwards reflects the
			// removal.
			ocx.RemoveSeries(seriesIndex);
		}

		public virtual void Repaint()
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Repaint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// Repaint is the explicit redraw request. It is forwarded with no arguments.
			ocx.Repaint();
		}

		public virtual string SeriesTitleLegend(int aSeriesIndex)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SeriesTitleLegend", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// The string comes from the control as it is. This method adds no null or empty
			// handling of its own.
			string ret= ocx.SeriesTitleLegend(aSeriesIndex); 
			return ret;
		}

		/// <summary>
		/// The overload without arguments passes -1 as the series index. The single-argument
		/// overload passes the caller's index unchanged.
		/// </summary>
		public virtual void ShowEditor()
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowEditor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// This overload only supplies the fixed index, and both overloads end in the same
			// control method.
			ocx.ShowEditor(-1);
		}

		public virtual void ShowEditor(int seriesIndex)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowEditor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// The caller's index is passed through without checking it against SeriesCount.
			ocx.ShowEditor(seriesIndex);
		}

		public virtual void StopMouse()
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopMouse", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// StopMouse forwards the call with no arguments and returns nothing.
			ocx.StopMouse();
		}

		public virtual void EditOneSeries(int seriesIndex)
		{
			if( ocx == null ) 
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditOneSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			// EditOneSeries calls the control's EditOneSeries, not ShowEditor, even though both
			// take a series index that is passed through unchecked.
			ocx.EditOneSeries(seriesIndex);
		}
	}
}
