/*
 * Turns calls from the chart and list-box ActiveX controls into ordinary .NET events, and forwards
 * .NET property and method calls to the list-box control. The control calls a method on a
 * multicaster class, which packs the arguments into a small event object and passes it to the
 * owning wrapper's Raise method with the wrapper as sender. Event objects hold their data in
 * public fields. For arguments passed by reference, the multicaster copies the fields back after
 * the Raise call, so a handler changes the control's value by assigning to the field. AxTeeListBox
 * sets its ocx field in AttachInterfaces, connects its multicaster in CreateSink and disconnects
 * it in DetachSink. Its public properties, AboutBox and UpdateSeries throw
 * InvalidActiveXStateException while ocx is null.
 */
namespace AxTeeChart {
    
    
    /// <summary>Event delegate for OnClickAxis</summary>
    public delegate void ITChartEvents_OnClickAxisEventHandler(object sender, ITChartEvents_OnClickAxisEvent e);
    /// <summary>Event delegate for OnClickBackground</summary>
    public delegate void ITChartEvents_OnClickBackgroundEventHandler(object sender, ITChartEvents_OnClickBackgroundEvent e);
    /// <summary>Event delegate for OnClickLegend</summary>
    public delegate void ITChartEvents_OnClickLegendEventHandler(object sender, ITChartEvents_OnClickLegendEvent e);
    /// <summary>Event delegate for OnClickSeries</summary>
    public delegate void ITChartEvents_OnClickSeriesEventHandler(object sender, ITChartEvents_OnClickSeriesEvent e);
    /// <summary>Event delegate for OnDblClick</summary>
    public delegate void ITChartEvents_OnDblClickEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnDragDrop</summary>
    public delegate void ITChartEvents_OnDragDropEventHandler(object sender, ITChartEvents_OnDragDropEvent e);
    /// <summary>Event delegate for OnDragOver</summary>
    public delegate void ITChartEvents_OnDragOverEventHandler(object sender, ITChartEvents_OnDragOverEvent e);
    /// <summary>Event delegate for OnEndDrag</summary>
    public delegate void ITChartEvents_OnEndDragEventHandler(object sender, ITChartEvents_OnEndDragEvent e);
    /// <summary>Event delegate for OnEnter</summary>
    public delegate void ITChartEvents_OnEnterEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnExit</summary>
    public delegate void ITChartEvents_OnExitEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnGetAxisLabel</summary>
    public delegate void ITChartEvents_OnGetAxisLabelEventHandler(object sender, ITChartEvents_OnGetAxisLabelEvent e);
    /// <summary>Event delegate for OnGetLegendRect</summary>
    public delegate void ITChartEvents_OnGetLegendRectEventHandler(object sender, ITChartEvents_OnGetLegendRectEvent e);
    /// <summary>Event delegate for OnGetNextAxisLabel</summary>
    public delegate void ITChartEvents_OnGetNextAxisLabelEventHandler(object sender, ITChartEvents_OnGetNextAxisLabelEvent e);
    /// <summary>Event delegate for OnMouseDown</summary>
    public delegate void ITChartEvents_OnMouseDownEventHandler(object sender, ITChartEvents_OnMouseDownEvent e);
    /// <summary>Event delegate for OnMouseMove</summary>
    public delegate void ITChartEvents_OnMouseMoveEventHandler(object sender, ITChartEvents_OnMouseMoveEvent e);
    /// <summary>Event delegate for OnMouseUp</summary>
    public delegate void ITChartEvents_OnMouseUpEventHandler(object sender, ITChartEvents_OnMouseUpEvent e);
    /// <summary>Event delegate for OnPageChange</summary>
    public delegate void ITChartEvents_OnPageChangeEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnResize</summary>
    public delegate void ITChartEvents_OnResizeEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnScroll</summary>
    public delegate void ITChartEvents_OnScrollEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnStartDrag</summary>
    public delegate void ITChartEvents_OnStartDragEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnUndoZoom</summary>
    public delegate void ITChartEvents_OnUndoZoomEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnZoom</summary>
    public delegate void ITChartEvents_OnZoomEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnAllowScroll</summary>
    public delegate void ITChartEvents_OnAllowScrollEventHandler(object sender, ITChartEvents_OnAllowScrollEvent e);
    /// <summary>Event delegate for OnGetLegendPos</summary>
    public delegate void ITChartEvents_OnGetLegendPosEventHandler(object sender, ITChartEvents_OnGetLegendPosEvent e);
    /// <summary>Event delegate for OnGetLegendText</summary>
    public delegate void ITChartEvents_OnGetLegendTextEventHandler(object sender, ITChartEvents_OnGetLegendTextEvent e);
    /// <summary>Event delegate for OnDatabaseRecord</summary>
    public delegate void ITChartEvents_OnDatabaseRecordEventHandler(object sender, ITChartEvents_OnDatabaseRecordEvent e);
    /// <summary>Event delegate for OnTimer</summary>
    public delegate void ITChartEvents_OnTimerEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnGetSeriesMark</summary>
    public delegate void ITChartEvents_OnGetSeriesMarkEventHandler(object sender, ITChartEvents_OnGetSeriesMarkEvent e);
    /// <summary>Event delegate for OnGetSeriesPointerStyle</summary>
    public delegate void ITChartEvents_OnGetSeriesPointerStyleEventHandler(object sender, ITChartEvents_OnGetSeriesPointerStyleEvent e);
    /// <summary>Event delegate for OnGetSeriesContourLevel</summary>
    public delegate void ITChartEvents_OnGetSeriesContourLevelEventHandler(object sender, ITChartEvents_OnGetSeriesContourLevelEvent e);
    /// <summary>Event delegate for OnBeforeDrawChart</summary>
    public delegate void ITChartEvents_OnBeforeDrawChartEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnSeriesBeforeDrawValues</summary>
    public delegate void ITChartEvents_OnSeriesBeforeDrawValuesEventHandler(object sender, ITChartEvents_OnSeriesBeforeDrawValuesEvent e);
    /// <summary>Event delegate for OnSeriesAfterDrawValues</summary>
    public delegate void ITChartEvents_OnSeriesAfterDrawValuesEventHandler(object sender, ITChartEvents_OnSeriesAfterDrawValuesEvent e);
    /// <summary>Event delegate for OnMarkTipToolGetText</summary>
    public delegate void ITChartEvents_OnMarkTipToolGetTextEventHandler(object sender, ITChartEvents_OnMarkTipToolGetTextEvent e);
    /// <summary>Event delegate for OnCursorToolChange</summary>
    public delegate void ITChartEvents_OnCursorToolChangeEventHandler(object sender, ITChartEvents_OnCursorToolChangeEvent e);
    /// <summary>Event delegate for OnDrawLineToolLineDrag</summary>
    public delegate void ITChartEvents_OnDrawLineToolLineDragEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnDrawLineToolNewLine</summary>
    public delegate void ITChartEvents_OnDrawLineToolNewLineEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnDrawLineToolDraggedLine</summary>
    public delegate void ITChartEvents_OnDrawLineToolDraggedLineEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnDrawLineToolSelectLine</summary>
    public delegate void ITChartEvents_OnDrawLineToolSelectLineEventHandler(object sender, System.EventArgs e);
    /// <summary>Event delegate for OnCalendarSeriesChange</summary>
    public delegate void ITChartEvents_OnCalendarSeriesChangeEventHandler(object sender, ITChartEvents_OnCalendarSeriesChangeEvent e);
    /// <summary>Event delegate for OnSeriesBeforeAdd</summary>
    public delegate void ITChartEvents_OnSeriesBeforeAddEventHandler(object sender, ITChartEvents_OnSeriesBeforeAddEvent e);
    
    /// <summary>
    /// Carries the arguments of an axis click. OnClickAxis takes no ref parameters, so nothing here
    /// is read back: a handler that changes axis, button, shift, x or y affects only its own copy
    /// and the control never sees it.
    /// </summary>
    public class ITChartEvents_OnClickAxisEvent {
        /// <summary>
        /// The axis as the control identifies it, an integer passed through unchanged; the wrapper
        /// does not check it or map it to a type.
        /// </summary>
        public int axis;
        public TeeChart.EMouseButton button;
        public TeeChart.EShiftState shift;
        public int x;
        public int y;
        /// <summary>
        /// Stores each argument in the field of the same name; no validation or conversion happens
        /// here, so out-of-range values from the control arrive as is.
        /// </summary>
        public ITChartEvents_OnClickAxisEvent(int axis, TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            this.axis = axis;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Holds the same button, shift and position data as the axis click, without an axis. Handlers
    /// can only read it, since OnClickBackground returns nothing to the control.
    /// </summary>
    public class ITChartEvents_OnClickBackgroundEvent {
        public TeeChart.EMouseButton button;
        public TeeChart.EShiftState shift;
        public int x;
        public int y;
        public ITChartEvents_OnClickBackgroundEvent(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Has the same shape as the background click event object; OnClickLegend also has no ref
    /// parameters, so the fields are input only.
    /// </summary>
    public class ITChartEvents_OnClickLegendEvent {
        public TeeChart.EMouseButton button;
        public TeeChart.EShiftState shift;
        public int x;
        public int y;
        public ITChartEvents_OnClickLegendEvent(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Identifies the clicked point by seriesIndex and valueIndex, together with the mouse button,
    /// shift state and position. None of these values flow back to the control.
    /// </summary>
    public class ITChartEvents_OnClickSeriesEvent {
        public int seriesIndex;
        public int valueIndex;
        public TeeChart.EMouseButton button;
        public TeeChart.EShiftState shift;
        public int x;
        public int y;
        public ITChartEvents_OnClickSeriesEvent(int seriesIndex, int valueIndex, TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            this.seriesIndex = seriesIndex;
            this.valueIndex = valueIndex;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Holds only the drop position. The wrapper sends no reply to the control for a drop, so
    /// assigning these fields has no effect.
    /// </summary>
    public class ITChartEvents_OnDragDropEvent {
        public int x;
        public int y;
        public ITChartEvents_OnDragDropEvent(int x, int y) {
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// The only drag event object whose handler answers the control: OnDragOver copies accept back
    /// into its ref argument once the Raise call returns.
    /// </summary>
    public class ITChartEvents_OnDragOverEvent {
        public int x;
        public int y;
        public TeeChart.EDragState state;
        /// <summary>
        /// Starts with the value the control passed in. A handler can change it. For example, if
        /// the control passes false and a handler sets true, the control receives true; if no
        /// handler touches it, the original value is returned.
        /// </summary>
        public bool accept;
        public ITChartEvents_OnDragOverEvent(int x, int y, TeeChart.EDragState state, bool accept) {
            this.x = x;
            this.y = y;
            this.state = state;
            this.accept = accept;
        }
    }
    
    /// <summary>
    /// Holds the end-of-drag position; OnEndDrag returns nothing, so this is information only.
    /// </summary>
    public class ITChartEvents_OnEndDragEvent {
        public int x;
        public int y;
        public ITChartEvents_OnEndDragEvent(int x, int y) {
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Lets handlers replace the text of one axis label. Only labelText is copied back to the
    /// control; axis, seriesIndex and valueIndex are inputs, and changes to them are dropped.
    /// </summary>
    public class ITChartEvents_OnGetAxisLabelEvent {
        public int axis;
        public int seriesIndex;
        public int valueIndex;
        /// <summary>
        /// Holds the control's proposed text on entry. Whatever string this field holds after the
        /// Raise call is assigned to the ref argument, unchanged.
        /// </summary>
        public string labelText;
        public ITChartEvents_OnGetAxisLabelEvent(int axis, int seriesIndex, int valueIndex, string labelText) {
            this.axis = axis;
            this.seriesIndex = seriesIndex;
            this.valueIndex = valueIndex;
            this.labelText = labelText;
        }
    }
    
    /// <summary>
    /// All four edges are in/out values: OnGetLegendRect copies each one back. If a handler changes
    /// right from 200 to 250 and leaves the rest alone, the control gets back 250 and the other
    /// three incoming values.
    /// </summary>
    public class ITChartEvents_OnGetLegendRectEvent {
        public int left;
        public int top;
        public int right;
        public int bottom;
        public ITChartEvents_OnGetLegendRectEvent(int left, int top, int right, int bottom) {
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
        }
    }
    
    /// <summary>
    /// Only labelValue and moreLabels are copied back after handlers run. axis and labelIndex are
    /// inputs; assigning them in a handler is ignored.
    /// </summary>
    public class ITChartEvents_OnGetNextAxisLabelEvent {
        public int axis;
        public int labelIndex;
        /// <summary>
        /// A double returned unchanged unless a handler assigns it; the wrapper does no rounding or
        /// range check.
        /// </summary>
        public double labelValue;
        /// <summary>
        /// Returned to the control as the handler leaves it; the wrapper itself never reads or
        /// interprets this flag.
        /// </summary>
        public bool moreLabels;
        public ITChartEvents_OnGetNextAxisLabelEvent(int axis, int labelIndex, double labelValue, bool moreLabels) {
            this.axis = axis;
            this.labelIndex = labelIndex;
            this.labelValue = labelValue;
            this.moreLabels = moreLabels;
        }
    }
    
    /// <summary>
    /// Mouse-down data in the same layout as the click event objects; OnMouseDown returns nothing
    /// to the control.
    /// </summary>
    public class ITChartEvents_OnMouseDownEvent {
        public TeeChart.EMouseButton button;
        public TeeChart.EShiftState shift;
        public int x;
        public int y;
        public ITChartEvents_OnMouseDownEvent(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Has no button field, unlike the down and up events, because OnMouseMove receives only shift
    /// and position.
    /// </summary>
    public class ITChartEvents_OnMouseMoveEvent {
        public TeeChart.EShiftState shift;
        public int x;
        public int y;
        public ITChartEvents_OnMouseMoveEvent(TeeChart.EShiftState shift, int x, int y) {
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Mouse-up data. Like the other mouse event objects, it is read-only in effect.
    /// </summary>
    public class ITChartEvents_OnMouseUpEvent {
        public TeeChart.EMouseButton button;
        public TeeChart.EShiftState shift;
        public int x;
        public int y;
        public ITChartEvents_OnMouseUpEvent(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// The axis arrives as a TeeChart.EAxisType enum, not an int as in the other axis events. aMin,
    /// aMax and allowScroll are copied back; axis is input only.
    /// </summary>
    public class ITChartEvents_OnAllowScrollEvent {
        public TeeChart.EAxisType axis;
        public double aMin;
        public double aMax;
        /// <summary>
        /// Holds the control's incoming value until a handler assigns it. The final value becomes
        /// the ref argument returned to the control.
        /// </summary>
        public bool allowScroll;
        public ITChartEvents_OnAllowScrollEvent(TeeChart.EAxisType axis, double aMin, double aMax, bool allowScroll) {
            this.axis = axis;
            this.aMin = aMin;
            this.aMax = aMax;
            this.allowScroll = allowScroll;
        }
    }
    
    /// <summary>
    /// itemIndex says which legend entry is being placed and is input only. x, y and xColor are all
    /// copied back, so a handler can change any of them independently.
    /// </summary>
    public class ITChartEvents_OnGetLegendPosEvent {
        public int itemIndex;
        public int x;
        public int y;
        public int xColor;
        public ITChartEvents_OnGetLegendPosEvent(int itemIndex, int x, int y, int xColor) {
            this.itemIndex = itemIndex;
            this.x = x;
            this.y = y;
            this.xColor = xColor;
        }
    }
    
    /// <summary>
    /// legendStyle is a plain int here rather than an enum. Only legendText is returned to the
    /// control.
    /// </summary>
    public class ITChartEvents_OnGetLegendTextEvent {
        public int legendStyle;
        public int valueIndex;
        public string legendText;
        public ITChartEvents_OnGetLegendTextEvent(int legendStyle, int valueIndex, string legendText) {
            this.legendStyle = legendStyle;
            this.valueIndex = valueIndex;
            this.legendText = legendText;
        }
    }
    
    /// <summary>
    /// stopRetrieve is the one value returned. A handler that sets it to true hands true back to
    /// the control through OnDatabaseRecord's ref argument.
    /// </summary>
    public class ITChartEvents_OnDatabaseRecordEvent {
        public int seriesIndex;
        public int index;
        public bool stopRetrieve;
        public ITChartEvents_OnDatabaseRecordEvent(int seriesIndex, int index, bool stopRetrieve) {
            this.seriesIndex = seriesIndex;
            this.index = index;
            this.stopRetrieve = stopRetrieve;
        }
    }
    
    /// <summary>
    /// markText is copied back; seriesIndex and valueIndex only say which point the text is for.
    /// </summary>
    public class ITChartEvents_OnGetSeriesMarkEvent {
        public int seriesIndex;
        public int valueIndex;
        public string markText;
        public ITChartEvents_OnGetSeriesMarkEvent(int seriesIndex, int valueIndex, string markText) {
            this.seriesIndex = seriesIndex;
            this.valueIndex = valueIndex;
            this.markText = markText;
        }
    }
    
    /// <summary>
    /// aStyle is copied back as the enum value the handler leaves. The two indexes are inputs.
    /// </summary>
    public class ITChartEvents_OnGetSeriesPointerStyleEvent {
        public int seriesIndex;
        public int valueIndex;
        public TeeChart.EPointerStyle aStyle;
        public ITChartEvents_OnGetSeriesPointerStyleEvent(int seriesIndex, int valueIndex, TeeChart.EPointerStyle aStyle) {
            this.seriesIndex = seriesIndex;
            this.valueIndex = valueIndex;
            this.aStyle = aStyle;
        }
    }
    
    /// <summary>
    /// levelValue and levelColor are both returned. The color stays the raw uint the control uses
    /// and is not converted to System.Drawing.Color, unlike AxTeeListBox.Color.
    /// </summary>
    public class ITChartEvents_OnGetSeriesContourLevelEvent {
        public int seriesIndex;
        public int levelIndex;
        public double levelValue;
        /// <summary>
        /// Passed through as an unsigned integer in both directions, with no conversion applied by
        /// the wrapper.
        /// </summary>
        public uint levelColor;
        public ITChartEvents_OnGetSeriesContourLevelEvent(int seriesIndex, int levelIndex, double levelValue, uint levelColor) {
            this.seriesIndex = seriesIndex;
            this.levelIndex = levelIndex;
            this.levelValue = levelValue;
            this.levelColor = levelColor;
        }
    }
    
    /// <summary>
    /// Holds just the series index. OnSeriesBeforeDrawValues returns nothing, so this is
    /// information only.
    /// </summary>
    public class ITChartEvents_OnSeriesBeforeDrawValuesEvent {
        public int seriesIndex;
        public ITChartEvents_OnSeriesBeforeDrawValuesEvent(int seriesIndex) {
            this.seriesIndex = seriesIndex;
        }
    }
    
    /// <summary>
    /// Same shape as the before-draw event object, raised from OnSeriesAfterDrawValues.
    /// </summary>
    public class ITChartEvents_OnSeriesAfterDrawValuesEvent {
        public int seriesIndex;
        public ITChartEvents_OnSeriesAfterDrawValuesEvent(int seriesIndex) {
            this.seriesIndex = seriesIndex;
        }
    }
    
    /// <summary>
    /// tool identifies the tool asking for text. text is copied back to the control after the Raise
    /// call.
    /// </summary>
    public class ITChartEvents_OnMarkTipToolGetTextEvent {
        public int tool;
        public string text;
        public ITChartEvents_OnMarkTipToolGetTextEvent(int tool, string text) {
            this.tool = tool;
            this.text = text;
        }
    }
    
    /// <summary>
    /// Carries both integer positions and double values as the control supplies them, plus the
    /// series and point index. OnCursorToolChange has no ref parameters, so none of these are
    /// returned.
    /// </summary>
    public class ITChartEvents_OnCursorToolChangeEvent {
        public int tool;
        public int x;
        public int y;
        public double xVal;
        public double yVal;
        public int series;
        public int valueIndex;
        public ITChartEvents_OnCursorToolChangeEvent(int tool, int x, int y, double xVal, double yVal, int series, int valueIndex) {
            this.tool = tool;
            this.x = x;
            this.y = y;
            this.xVal = xVal;
            this.yVal = yVal;
            this.series = series;
            this.valueIndex = valueIndex;
        }
    }
    
    /// <summary>
    /// Information only: OnCalendarSeriesChange copies nothing back.
    /// </summary>
    public class ITChartEvents_OnCalendarSeriesChangeEvent {
        public int series;
        public double value;
        public ITChartEvents_OnCalendarSeriesChangeEvent(int series, double value) {
            this.series = series;
            this.value = value;
        }
    }
    
    /// <summary>
    /// moreValues is copied back to the control's ref argument; seriesIndex is input only.
    /// </summary>
    public class ITChartEvents_OnSeriesBeforeAddEvent {
        public int seriesIndex;
        public bool moreValues;
        public ITChartEvents_OnSeriesBeforeAddEvent(int seriesIndex, bool moreValues) {
            this.seriesIndex = seriesIndex;
            this.moreValues = moreValues;
        }
    }
    
    /// <summary>
    /// With ClassInterfaceType.None, COM reaches this object only through the
    /// TeeChart.ITChartEvents interface it implements. That is the interface the chart control
    /// calls when it fires an event.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxTChartEventMulticaster : TeeChart.ITChartEvents {
        /// <summary>
        /// The parent wrapper receives every event and is also used as the sender, so handlers see
        /// the wrapper rather than this multicaster.
        /// </summary>
        public AxTChartEventMulticaster(AxTChart parent) {
            this.parent = parent;
        }
        /// <summary>
        /// Assigned only in the constructor. If it were null, every event method would throw
        /// NullReferenceException on its Raise call.
        /// </summary>
        private AxTChart parent;
        /// <summary>
        /// Events without arguments create a new EventArgs for each call and raise it on the
        /// parent; nothing is returned to the control.
        /// </summary>
        public virtual void OnAfterDraw() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterDraw(parent, e);
        }
        public virtual void OnBeforeDrawSeries() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnBeforeDrawSeries(parent, e);
        }
        public virtual void OnBeforeDrawAxes() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnBeforeDrawAxes(parent, e);
        }
        public virtual void OnClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnClick(parent, e);
        }
        /// <summary>
        /// Builds the event object from the arguments and raises it. With no ref parameters there
        /// is nothing to copy back afterwards.
        /// </summary>
        public virtual void OnClickAxis(int axis, TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            ITChartEvents_OnClickAxisEvent e = new ITChartEvents_OnClickAxisEvent(axis, button, shift, x, y);
            parent.RaiseOnOnClickAxis(parent, e);
        }
        public virtual void OnClickBackground(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            ITChartEvents_OnClickBackgroundEvent e = new ITChartEvents_OnClickBackgroundEvent(button, shift, x, y);
            parent.RaiseOnOnClickBackground(parent, e);
        }
        public virtual void OnClickLegend(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            ITChartEvents_OnClickLegendEvent e = new ITChartEvents_OnClickLegendEvent(button, shift, x, y);
            parent.RaiseOnOnClickLegend(parent, e);
        }
        public virtual void OnClickSeries(int seriesIndex, int valueIndex, TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            ITChartEvents_OnClickSeriesEvent e = new ITChartEvents_OnClickSeriesEvent(seriesIndex, valueIndex, button, shift, x, y);
            parent.RaiseOnOnClickSeries(parent, e);
        }
        public virtual void OnDblClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnDblClick(parent, e);
        }
        public virtual void OnDragDrop(int x, int y) {
            ITChartEvents_OnDragDropEvent e = new ITChartEvents_OnDragDropEvent(x, y);
            parent.RaiseOnOnDragDrop(parent, e);
        }
        /// <summary>
        /// The order matters here: build the event object from the incoming accept, raise, and only
        /// then read e.accept. Reading it before the Raise call would just echo the control's own
        /// value.
        /// </summary>
        public virtual void OnDragOver(int x, int y, TeeChart.EDragState state, ref bool accept) {
            ITChartEvents_OnDragOverEvent e = new ITChartEvents_OnDragOverEvent(x, y, state, accept);
            parent.RaiseOnOnDragOver(parent, e);
            accept = e.accept;
        }
        public virtual void OnEndDrag(int x, int y) {
            ITChartEvents_OnEndDragEvent e = new ITChartEvents_OnEndDragEvent(x, y);
            parent.RaiseOnOnEndDrag(parent, e);
        }
        public virtual void OnEnter() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnEnter(parent, e);
        }
        public virtual void OnExit() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnExit(parent, e);
        }
        /// <summary>
        /// Same build, raise, copy-back order for the label text. The string the handler leaves in
        /// e.labelText replaces the control's text.
        /// </summary>
        public virtual void OnGetAxisLabel(int axis, int seriesIndex, int valueIndex, ref string labelText) {
            ITChartEvents_OnGetAxisLabelEvent e = new ITChartEvents_OnGetAxisLabelEvent(axis, seriesIndex, valueIndex, labelText);
            parent.RaiseOnOnGetAxisLabel(parent, e);
            labelText = e.labelText;
        }
        /// <summary>
        /// Copies all four edges back after the Raise call. For example, incoming left 10, top 20,
        /// right 200, bottom 80, with a handler setting bottom to 120, returns 10, 20, 200, 120.
        /// </summary>
        public virtual void OnGetLegendRect(ref int left, ref int top, ref int right, ref int bottom) {
            ITChartEvents_OnGetLegendRectEvent e = new ITChartEvents_OnGetLegendRectEvent(left, top, right, bottom);
            parent.RaiseOnOnGetLegendRect(parent, e);
            left = e.left;
            top = e.top;
            right = e.right;
            bottom = e.bottom;
        }
        /// <summary>
        /// Only the two ref values are written back. axis and labelIndex come from the control and
        /// stay as the control sent them.
        /// </summary>
        public virtual void OnGetNextAxisLabel(int axis, int labelIndex, ref double labelValue, ref bool moreLabels) {
            ITChartEvents_OnGetNextAxisLabelEvent e = new ITChartEvents_OnGetNextAxisLabelEvent(axis, labelIndex, labelValue, moreLabels);
            parent.RaiseOnOnGetNextAxisLabel(parent, e);
            labelValue = e.labelValue;
            moreLabels = e.moreLabels;
        }
        public virtual void OnMouseDown(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            ITChartEvents_OnMouseDownEvent e = new ITChartEvents_OnMouseDownEvent(button, shift, x, y);
            parent.RaiseOnOnMouseDown(parent, e);
        }
        public virtual void OnMouseMove(TeeChart.EShiftState shift, int x, int y) {
            ITChartEvents_OnMouseMoveEvent e = new ITChartEvents_OnMouseMoveEvent(shift, x, y);
            parent.RaiseOnOnMouseMove(parent, e);
        }
        public virtual void OnMouseUp(TeeChart.EMouseButton button, TeeChart.EShiftState shift, int x, int y) {
            ITChartEvents_OnMouseUpEvent e = new ITChartEvents_OnMouseUpEvent(button, shift, x, y);
            parent.RaiseOnOnMouseUp(parent, e);
        }
        public virtual void OnPageChange() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnPageChange(parent, e);
        }
        public virtual void OnResize() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnResize(parent, e);
        }
        public virtual void OnScroll() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnScroll(parent, e);
        }
        public virtual void OnStartDrag() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnStartDrag(parent, e);
        }
        public virtual void OnUndoZoom() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnUndoZoom(parent, e);
        }
        public virtual void OnZoom() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnZoom(parent, e);
        }
        /// <summary>
        /// Copies back the minimum, maximum and allow flag. The axis enum is passed by value, so a
        /// handler cannot change it.
        /// </summary>
        public virtual void OnAllowScroll(TeeChart.EAxisType axis, ref double aMin, ref double aMax, ref bool allowScroll) {
            ITChartEvents_OnAllowScrollEvent e = new ITChartEvents_OnAllowScrollEvent(axis, aMin, aMax, allowScroll);
            parent.RaiseOnOnAllowScroll(parent, e);
            aMin = e.aMin;
            aMax = e.aMax;
            allowScroll = e.allowScroll;
        }
        /// <summary>
        /// itemIndex is by value; the three ref coordinates are written back after handlers run.
        /// </summary>
        public virtual void OnGetLegendPos(int itemIndex, ref int x, ref int y, ref int xColor) {
            ITChartEvents_OnGetLegendPosEvent e = new ITChartEvents_OnGetLegendPosEvent(itemIndex, x, y, xColor);
            parent.RaiseOnOnGetLegendPos(parent, e);
            x = e.x;
            y = e.y;
            xColor = e.xColor;
        }
        /// <summary>
        /// The legend text is the only ref argument and is replaced with e.legendText after the
        /// Raise call.
        /// </summary>
        public virtual void OnGetLegendText(int legendStyle, int valueIndex, ref string legendText) {
            ITChartEvents_OnGetLegendTextEvent e = new ITChartEvents_OnGetLegendTextEvent(legendStyle, valueIndex, legendText);
            parent.RaiseOnOnGetLegendText(parent, e);
            legendText = e.legendText;
        }
        /// <summary>
        /// Writes the handler's stopRetrieve back into the control's ref argument, so a true set by
        /// a handler reaches the control.
        /// </summary>
        public virtual void OnDatabaseRecord(int seriesIndex, int index, ref bool stopRetrieve) {
            ITChartEvents_OnDatabaseRecordEvent e = new ITChartEvents_OnDatabaseRecordEvent(seriesIndex, index, stopRetrieve);
            parent.RaiseOnOnDatabaseRecord(parent, e);
            stopRetrieve = e.stopRetrieve;
        }
        public virtual void OnTimer() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnTimer(parent, e);
        }
        /// <summary>
        /// The mark text is copied back; the indexes only identify the point.
        /// </summary>
        public virtual void OnGetSeriesMark(int seriesIndex, int valueIndex, ref string markText) {
            ITChartEvents_OnGetSeriesMarkEvent e = new ITChartEvents_OnGetSeriesMarkEvent(seriesIndex, valueIndex, markText);
            parent.RaiseOnOnGetSeriesMark(parent, e);
            markText = e.markText;
        }
        /// <summary>
        /// The enum the handler leaves in e.aStyle is assigned to the ref argument.
        /// </summary>
        public virtual void OnGetSeriesPointerStyle(int seriesIndex, int valueIndex, ref TeeChart.EPointerStyle aStyle) {
            ITChartEvents_OnGetSeriesPointerStyleEvent e = new ITChartEvents_OnGetSeriesPointerStyleEvent(seriesIndex, valueIndex, aStyle);
            parent.RaiseOnOnGetSeriesPointerStyle(parent, e);
            aStyle = e.aStyle;
        }
        /// <summary>
        /// Writes back both the level value and the raw uint color after handlers run.
        /// </summary>
        public virtual void OnGetSeriesContourLevel(int seriesIndex, int levelIndex, ref double levelValue, ref uint levelColor) {
            ITChartEvents_OnGetSeriesContourLevelEvent e = new ITChartEvents_OnGetSeriesContourLevelEvent(seriesIndex, levelIndex, levelValue, levelColor);
            parent.RaiseOnOnGetSeriesContourLevel(parent, e);
            levelValue = e.levelValue;
            levelColor = e.levelColor;
        }
        public virtual void OnBeforeDrawChart() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnBeforeDrawChart(parent, e);
        }
        public virtual void OnSeriesBeforeDrawValues(int seriesIndex) {
            ITChartEvents_OnSeriesBeforeDrawValuesEvent e = new ITChartEvents_OnSeriesBeforeDrawValuesEvent(seriesIndex);
            parent.RaiseOnOnSeriesBeforeDrawValues(parent, e);
        }
        public virtual void OnSeriesAfterDrawValues(int seriesIndex) {
            ITChartEvents_OnSeriesAfterDrawValuesEvent e = new ITChartEvents_OnSeriesAfterDrawValuesEvent(seriesIndex);
            parent.RaiseOnOnSeriesAfterDrawValues(parent, e);
        }
        /// <summary>
        /// Returns the handler's text for the tool through the ref argument.
        /// </summary>
        public virtual void OnMarkTipToolGetText(int tool, ref string text) {
            ITChartEvents_OnMarkTipToolGetTextEvent e = new ITChartEvents_OnMarkTipToolGetTextEvent(tool, text);
            parent.RaiseOnOnMarkTipToolGetText(parent, e);
            text = e.text;
        }
        /// <summary>
        /// Every argument is by value, so the event object is built and raised and then discarded.
        /// </summary>
        public virtual void OnCursorToolChange(int tool, int x, int y, double xVal, double yVal, int series, int valueIndex) {
            ITChartEvents_OnCursorToolChangeEvent e = new ITChartEvents_OnCursorToolChangeEvent(tool, x, y, xVal, yVal, series, valueIndex);
            parent.RaiseOnOnCursorToolChange(parent, e);
        }
        public virtual void OnDrawLineToolLineDrag() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnDrawLineToolLineDrag(parent, e);
        }
        public virtual void OnDrawLineToolNewLine() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnDrawLineToolNewLine(parent, e);
        }
        public virtual void OnDrawLineToolDraggedLine() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnDrawLineToolDraggedLine(parent, e);
        }
        public virtual void OnDrawLineToolSelectLine() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnDrawLineToolSelectLine(parent, e);
        }
        /// <summary>
        /// Arguments are by value; the event object is discarded after the Raise call.
        /// </summary>
        public virtual void OnCalendarSeriesChange(int series, double value) {
            ITChartEvents_OnCalendarSeriesChangeEvent e = new ITChartEvents_OnCalendarSeriesChangeEvent(series, value);
            parent.RaiseOnOnCalendarSeriesChange(parent, e);
        }
        /// <summary>
        /// Copies moreValues back once handlers have run.
        /// </summary>
        public virtual void OnSeriesBeforeAdd(int seriesIndex, ref bool moreValues) {
            ITChartEvents_OnSeriesBeforeAddEvent e = new ITChartEvents_OnSeriesBeforeAddEvent(seriesIndex, moreValues);
            parent.RaiseOnOnSeriesBeforeAdd(parent, e);
            moreValues = e.moreValues;
        }
    }
    
    /// <summary>
    /// The attribute and the string passed to the base constructor name the same COM class. The
    /// base constructor argument is the one AxHost uses to create the control.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{b6c1052d-fb89-11d4-93c9-006008a7eed4}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEvent("OnDblClickSeries")]
    public class AxTeeListBox : System.Windows.Forms.AxHost {
        /// <summary>
        /// Null until AttachInterfaces succeeds. Every public property, and both AboutBox and
        /// UpdateSeries, checks it first and throws InvalidActiveXStateException instead of calling
        /// through null.
        /// </summary>
        private TeeChart.ITeeListBox ocx;
        /// <summary>
        /// The sink object built in CreateSink. It stays referenced from this field for the life of
        /// the wrapper.
        /// </summary>
        private AxTeeListBoxEventMulticaster eventMulticaster;
        /// <summary>
        /// The connection made in CreateSink and broken in DetachSink. If CreateSink failed, it
        /// stays null; DetachSink's Disconnect call then throws NullReferenceException, which the
        /// catch there swallows.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Gives AxHost the class id without braces. The registered about-box delegate routes
        /// AxHost's about-box request to AboutBox below.
        /// </summary>
        public AxTeeListBox() : 
                base("b6c1052d-fb89-11d4-93c9-006008a7eed4") {
            SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox));
        }
        /// <summary>
        /// Set-only: there is no getter, so code cannot read the chart back through this wrapper.
        /// Browsable(false) hides it from the property grid, and Hidden keeps the designer from
        /// writing it into generated code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        [System.ComponentModel.BrowsableAttribute(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual TeeChart.TChart Chart {
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Chart = value;
            }
        }
        /// <summary>
        /// Set-only integer forwarded unchanged, with the same designer attributes as Chart.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.ComponentModel.BrowsableAttribute(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int ChartLink {
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChartLink = value;
            }
        }
        /// <summary>
        /// Exposed as System.Drawing.Color, while the control's value is an OLE color typed as
        /// UInt32 by the ComAliasName attribute. Both accessors convert between the two forms.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-501)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color Color {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Color", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Converts the control's OLE color to a .NET Color on every read; nothing is
                // cached.
                return GetColorFromOleColor(this.ocx.Color);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Color", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Converts the .NET Color to OLE form before storing it on the control.
                this.ocx.Color = GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Hidden from designer serialization but still shown in the property grid, since no
        /// Browsable(false) is applied. The value is passed through unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int SelectedSeries {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectedSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelectedSeries;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectedSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelectedSeries = value;
            }
        }
        /// <summary>
        /// Same pattern as SelectedSeries: a state check, then a direct read or write of the
        /// control's flag.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowActive {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowActive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowActive;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowActive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowActive = value;
            }
        }
        /// <summary>
        /// Boolean pass-through following the same check-then-forward pattern.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowColor;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowColor = value;
            }
        }
        /// <summary>
        /// Boolean pass-through; both accessors throw while ocx is null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowTitle {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowTitle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowTitle = value;
            }
        }
        /// <summary>
        /// Boolean pass-through, the last of the flags forwarded directly to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowIcon {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowIcon;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowIcon = value;
            }
        }
        
        /// <summary>
        /// Backing delegate for OnDblClickSeries. It is null while no handler is subscribed, and
        /// RaiseOnOnDblClickSeries checks for that.
        /// </summary>
        private ITeeListBoxEvents_OnDblClickSeriesEventHandler  ax ;
        /// <summary>
        /// Custom add and remove accessors marked Synchronized, which locks this instance for each
        /// subscribe or unsubscribe. Removing a handler that was never added leaves ax unchanged.
        /// </summary>
        public event ITeeListBoxEvents_OnDblClickSeriesEventHandler OnDblClickSeries {
           [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] add {
              ax += value;
           }
           [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] remove {
              ax -= value;
           }
        }
        /// <summary>
        /// Also reached through the delegate registered in the constructor. It throws if called
        /// before the control's interface is attached.
        /// </summary>
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        /// <summary>
        /// Forwards to the control with no arguments and returns nothing to the caller.
        /// </summary>
        public virtual void UpdateSeries() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UpdateSeries", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UpdateSeries();
        }
        /// <summary>
        /// Creates the sink and connects it to the control's ITeeListBoxEvents source. It uses ocx,
        /// so it only connects once AttachInterfaces has set it. Any exception is swallowed, which
        /// leaves events unconnected with no error raised.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxTeeListBoxEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(TeeChart.ITeeListBoxEvents));
            }
            catch (System.Exception ) {
            }
        }
        /// <summary>
        /// Breaks the connection made in CreateSink. Exceptions are swallowed, including the one
        /// thrown when cookie is null.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        /// <summary>
        /// Casts the object from GetOcx to TeeChart.ITeeListBox. If the cast fails, the exception
        /// is swallowed and ocx stays null, so later calls throw InvalidActiveXStateException
        /// rather than the cast error.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((TeeChart.ITeeListBox)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called by the multicaster with this wrapper as sender. With no subscribers it does
        /// nothing.
        /// </summary>
        internal void RaiseOnOnDblClickSeries(object sender, ITeeListBoxEvents_OnDblClickSeriesEvent e) {
            if ((ax != null)) {
                ax(sender, e);
            }
        }
    }
    
    /// <summary>
    /// seriesIndex comes straight from the control. OnDblClickSeries has no ref parameter, so
    /// changes a handler makes here are not returned.
    /// </summary>
    public class ITeeListBoxEvents_OnDblClickSeriesEvent {
        public int seriesIndex;
        public ITeeListBoxEvents_OnDblClickSeriesEvent(int seriesIndex) {
            this.seriesIndex = seriesIndex;
        }
    }
    
    /// <summary>
    /// Handler signature for the list box's only event: the wrapper as sender plus the event
    /// object.
    /// </summary>
    public delegate void ITeeListBoxEvents_OnDblClickSeriesEventHandler(object sender, ITeeListBoxEvents_OnDblClickSeriesEvent e);
    
    /// <summary>
    /// As with the chart multicaster, COM sees this object only through TeeChart.ITeeListBoxEvents,
    /// the interface passed to the cookie in CreateSink.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxTeeListBoxEventMulticaster : TeeChart.ITeeListBoxEvents {
        /// <summary>
        /// Keeps the wrapper so events can be raised on it. CreateSink passes the wrapper itself
        /// here.
        /// </summary>
        public AxTeeListBoxEventMulticaster(AxTeeListBox parent) {
            this.parent = parent;
        }
        /// <summary>
        /// Assigned once in the constructor and never changed afterwards.
        /// </summary>
        private AxTeeListBox parent;
        /// <summary>
        /// The control calls this through the connection made in CreateSink. It wraps the index in
        /// an event object and forwards it to the wrapper.
        /// </summary>
        public virtual void OnDblClickSeries(int seriesIndex) {
            ITeeListBoxEvents_OnDblClickSeriesEvent e = new ITeeListBoxEvents_OnDblClickSeriesEvent(seriesIndex);
            parent.RaiseOnOnDblClickSeries(parent, e);
        }
    }
}
