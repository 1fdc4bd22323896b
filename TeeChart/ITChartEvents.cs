/*
 * Declares the callback contract a COM chart control uses to report drawing, mouse, drag, legend,
 * axis, series and tool events to .NET code, plus one delegate per callback. The interface is
 * dispatch-only, so the control invokes each callback by its DispId rather than by its position in
 * the declaration. Many callbacks take ref parameters marked In and Out: the control passes a
 * current value, a handler may overwrite it, and the new value is marshalled back to the control.
 * The delegates repeat each method's parameter list so handlers with the same shape can be
 * attached as ordinary .NET events.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace TeeChart
{
	/// <summary>
	/// The interface is bound by this fixed GUID and is dispatch-only, so callers find members
	/// through IDispatch using the DispId values below. Changing the GUID or any DispId stops the
	/// control's calls from reaching the matching handler. Reordering or adding members in the
	/// declaration does not affect binding.
	/// </summary>
	[Guid("B6C10487-FB89-11D4-93C9-006008A7EED4"), ComImport()]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface ITChartEvents
	{
		/// <summary>
		/// DispIds here are not in declaration order: 1 is followed by 29 and 30, and 2 appears
		/// much lower. Each number from 1 to 45 is used exactly once across the interface, so a new
		/// member needs an unused DispId.
		/// </summary>
		[DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnAfterDraw();

		/// <summary>
		/// Parameterless notifications like this one carry no data. A handler can only react to the
		/// event, because nothing it does is returned to the caller through the signature.
		/// </summary>
		[DispId(29), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnBeforeDrawSeries();

		[DispId(30), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnBeforeDrawAxes();

		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnClick();

		/// <summary>
		/// Axis is passed as a plain int, whereas OnAllowScroll identifies its axis with the
		/// EAxisType enum. Values from the two callbacks should not be assumed interchangeable.
		/// </summary>
		[DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnClickAxis([In] int Axis, [In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);

		[DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnClickBackground([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);

		[DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnClickLegend([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);

		/// <summary>
		/// Both a series index and a value index are supplied, so a handler can identify the
		/// clicked item without hit-testing X and Y itself.
		/// </summary>
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnClickSeries([In] int SeriesIndex, [In] int ValueIndex, [In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);

		[DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDblClick();

		[DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDragDrop([In] int X, [In] int Y);

		/// <summary>
		/// Accept is In and Out: the handler receives the control's current value and whatever it
		/// assigns is returned to the control once the call completes.
		/// </summary>
		[DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDragOver([In] int X, [In] int Y, [In] EDragState State, [In, Out] ref bool Accept);

		[DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnEndDrag([In] int X, [In] int Y);

		[DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnEnter();

		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnExit();

		/// <summary>
		/// LabelText is marshalled as a BSTR in both directions. The handler sees the control's
		/// proposed label and may replace it, and the replacement string is copied back as a new
		/// BSTR.
		/// </summary>
		[DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetAxisLabel([In] int Axis, [In] int SeriesIndex, [In] int ValueIndex, [In, MarshalAs(UnmanagedType.BStr), Out] ref string LabelText);

		/// <summary>
		/// All four edges are In and Out, so a handler can adjust one side of the rectangle, such
		/// as moving only Right, and leave the other three untouched.
		/// </summary>
		[DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetLegendRect([In, Out] ref int Left, [In, Out] ref int Top, [In, Out] ref int Right, [In, Out] ref int Bottom);

		/// <summary>
		/// LabelValue and MoreLabels are both writable. A handler can change the value for the
		/// current LabelIndex and update the flag in the same call, and the control reads both back
		/// afterward.
		/// </summary>
		[DispId(18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetNextAxisLabel([In] int Axis, [In] int LabelIndex, [In, Out] ref double LabelValue, [In, Out] ref bool MoreLabels);

		[DispId(19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnMouseDown([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);

		/// <summary>
		/// Unlike OnMouseDown and OnMouseUp, this callback has no EMouseButton parameter, only
		/// shift state and coordinates.
		/// </summary>
		[DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnMouseMove([In] EShiftState Shift, [In] int X, [In] int Y);

		[DispId(21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnMouseUp([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);

		[DispId(22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnPageChange();

		[DispId(23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnResize();

		[DispId(24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnScroll();

		[DispId(25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnStartDrag();

		[DispId(26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnUndoZoom();

		[DispId(27), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnZoom();

		/// <summary>
		/// DispId 2 is declared here, away from DispId 1. AMin, AMax and AllowScroll all flow back
		/// to the control, so a handler can narrow the range and set the flag in one call.
		/// </summary>
		[DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnAllowScroll([In] EAxisType Axis, [In, Out] ref double AMin, [In, Out] ref double AMax, [In, Out] ref bool AllowScroll);

		/// <summary>
		/// X, Y and XColor are In and Out, so a handler may reposition a legend item identified by
		/// ItemIndex by writing new values.
		/// </summary>
		[DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetLegendPos([In] int ItemIndex, [In, Out] ref int X, [In, Out] ref int Y, [In, Out] ref int XColor);
		/// <summary>
		/// LegendText follows the same BSTR In and Out pattern as the other text callbacks.
		/// LegendStyle arrives as a plain int, not an enum.
		/// </summary>
		[DispId(17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetLegendText([In] int LegendStyle, [In] int ValueIndex, [In, MarshalAs(UnmanagedType.BStr), Out] ref string LegendText);

		/// <summary>
		/// StopRetrieve is written back to the control after each call.
		/// </summary>
		[DispId(28), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDatabaseRecord([In] int SeriesIndex, [In] int Index, [In, Out] ref bool StopRetrieve);

		[DispId(31), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnTimer();

		/// <summary>
		/// The handler receives the mark text for one value of one series and may replace it.
		/// </summary>
		[DispId(32), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetSeriesMark([In] int SeriesIndex, [In] int ValueIndex, [In, MarshalAs(UnmanagedType.BStr), Out] ref string MarkText);

		/// <summary>
		/// AStyle is an enum passed by reference. A handler may choose a different EPointerStyle
		/// per value, and the chosen style is returned to the control.
		/// </summary>
		[DispId(33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetSeriesPointerStyle([In] int SeriesIndex, [In] int ValueIndex, [In, Out] ref EPointerStyle AStyle);

		/// <summary>
		/// LevelColor is a uint tagged with the OLE_COLOR alias, so it crosses the boundary as a
		/// 32-bit OLE color and not a .NET Color. LevelValue can be changed in the same call.
		/// </summary>
		[DispId(34), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnGetSeriesContourLevel([In] int SeriesIndex, [In] int LevelIndex, [In, Out] ref double LevelValue, [In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint LevelColor);

		/// <summary>
		/// DispId 39 sits between 38 and 40, which are declared further down. Binding depends only
		/// on the number, not on this position.
		/// </summary>
		[DispId(39), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnBeforeDrawChart();

		/// <summary>
		/// The before and after series-drawing callbacks receive only the series index, so a
		/// handler has no drawing context through these signatures.
		/// </summary>
		[DispId(36), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnSeriesBeforeDrawValues([In] int SeriesIndex);

		[DispId(35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnSeriesAfterDrawValues([In] int SeriesIndex);

		/// <summary>
		/// Tool is an int index, and Text follows the same BSTR In and Out pattern used for labels
		/// and marks.
		/// </summary>
		[DispId(37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnMarkTipToolGetText([In] int Tool, [In, MarshalAs(UnmanagedType.BStr), Out] ref string Text);

		/// <summary>
		/// Both pixel coordinates (X, Y) and axis values (XVal, YVal) are supplied, along with a
		/// series index and value index, so a handler does not need to convert between them itself.
		/// </summary>
		[DispId(40), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnCursorToolChange([In] int Tool, [In] int X, [In] int Y, [In] double XVal, [In] double YVal, [In] int Series, [In] int ValueIndex);

		/// <summary>
		/// The four draw-line tool callbacks use consecutive DispIds 41 to 44 and take no
		/// parameters.
		/// </summary>
		[DispId(41), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDrawLineToolLineDrag();

		[DispId(42), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDrawLineToolNewLine();

		[DispId(43), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDrawLineToolDraggedLine();

		[DispId(44), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnDrawLineToolSelectLine();

		/// <summary>
		/// Value is a double, not an int.
		/// </summary>
		[DispId(38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnCalendarSeriesChange([In] int Series, [In] double Value);

		/// <summary>
		/// MoreValues is In and Out and is returned to the control after each call.
		/// </summary>
		[DispId(45), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnSeriesBeforeAdd([In] int SeriesIndex, [In, Out] ref bool MoreValues);
	}
	/// <summary>
	/// The delegates below are marked ComVisible(false), so they exist for .NET event wiring only
	/// and are not exposed to COM. Each one repeats the parameter list of the interface method with
	/// the same suffix, including the In, Out and BSTR attributes. If a delegate's signature drifts
	/// from its method, a handler attached through the delegate no longer matches the callback.
	/// </summary>
	[ComVisible(false)]
	public delegate void ITChartEvents_OnAfterDrawEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnAllowScrollEventHandler([In] EAxisType Axis, [In, Out] ref double AMin, [In, Out] ref double AMax, [In, Out] ref bool AllowScroll);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnBeforeDrawAxesEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnBeforeDrawChartEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnBeforeDrawSeriesEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnCalendarSeriesChangeEventHandler([In] int Series, [In] double Value);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnClickAxisEventHandler([In] int Axis, [In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnClickBackgroundEventHandler([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnClickEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnClickLegendEventHandler([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnClickSeriesEventHandler([In] int SeriesIndex, [In] int ValueIndex, [In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnCursorToolChangeEventHandler([In] int Tool, [In] int X, [In] int Y, [In] double XVal, [In] double YVal, [In] int Series, [In] int ValueIndex);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDatabaseRecordEventHandler([In] int SeriesIndex, [In] int Index, [In, Out] ref bool StopRetrieve);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDblClickEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDragDropEventHandler([In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDragOverEventHandler([In] int X, [In] int Y, [In] EDragState State, [In, Out] ref bool Accept);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDrawLineToolDraggedLineEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDrawLineToolLineDragEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDrawLineToolNewLineEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnDrawLineToolSelectLineEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnEndDragEventHandler([In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnEnterEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnExitEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetAxisLabelEventHandler([In] int Axis, [In] int SeriesIndex, [In] int ValueIndex, [In, MarshalAs(UnmanagedType.BStr), Out] ref string LabelText);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetLegendPosEventHandler([In] int ItemIndex, [In, Out] ref int X, [In, Out] ref int Y, [In, Out] ref int XColor);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetLegendRectEventHandler([In, Out] ref int Left, [In, Out] ref int Top, [In, Out] ref int Right, [In, Out] ref int Bottom);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetLegendTextEventHandler([In] int LegendStyle, [In] int ValueIndex, [In, MarshalAs(UnmanagedType.BStr), Out] ref string LegendText);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetNextAxisLabelEventHandler([In] int Axis, [In] int LabelIndex, [In, Out] ref double LabelValue, [In, Out] ref bool MoreLabels);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetSeriesContourLevelEventHandler([In] int SeriesIndex, [In] int LevelIndex, [In, Out] ref double LevelValue, [In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint LevelColor);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetSeriesMarkEventHandler([In] int SeriesIndex, [In] int ValueIndex, [In, MarshalAs(UnmanagedType.BStr), Out] ref string MarkText);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnGetSeriesPointerStyleEventHandler([In] int SeriesIndex, [In] int ValueIndex, [In, Out] ref EPointerStyle AStyle);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnMarkTipToolGetTextEventHandler([In] int Tool, [In, MarshalAs(UnmanagedType.BStr), Out] ref string Text);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnMouseDownEventHandler([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnMouseMoveEventHandler([In] EShiftState Shift, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnMouseUpEventHandler([In] EMouseButton Button, [In] EShiftState Shift, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnPageChangeEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnResizeEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnScrollEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnSeriesAfterDrawValuesEventHandler([In] int SeriesIndex);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnSeriesBeforeAddEventHandler([In] int SeriesIndex, [In, Out] ref bool MoreValues);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnSeriesBeforeDrawValuesEventHandler([In] int SeriesIndex);
	[ComVisible(false)]
	public delegate void ITChartEvents_OnStartDragEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnTimerEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnUndoZoomEventHandler();
	[ComVisible(false)]
	public delegate void ITChartEvents_OnZoomEventHandler();
}
