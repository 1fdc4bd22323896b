/*
 * Forwards each callback of the ITChartEvents interface to a matching public delegate field, so
 * managed code can receive chart events by assigning handlers to those fields. Each method checks
 * only its own field and, when it holds a handler, invokes it with the same arguments in the same
 * order; when the field is null the call returns and does nothing. Arguments declared ref reach
 * the handler by reference, so a handler's writes go back to the caller, and with no handler they
 * come back unchanged. The delegate fields and one int are the only state; events do not depend on
 * each other or on any order of calls.
 */
namespace TeeChart
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM callers
    /// reach instances only through the interfaces the class implements, here ITChartEvents.
    /// TypeLibTypeFlags.FHidden marks the type as hidden in a type library so browsers do not list
    /// it.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class ITChartEvents_SinkHelper : ITChartEvents
    {
        /// <summary>
        /// Each field below is public and writable and belongs to exactly one event method. That
        /// method reads it on every call, so assigning, combining or clearing a handler takes
        /// effect from the next event. Setting a field to null silences only that event.
        /// </summary>
        public ITChartEvents_OnGetSeriesPointerStyleEventHandler m_OnGetSeriesPointerStyleDelegate;

        public ITChartEvents_OnGetSeriesContourLevelEventHandler m_OnGetSeriesContourLevelDelegate;

        public ITChartEvents_OnBeforeDrawChartEventHandler m_OnBeforeDrawChartDelegate;

        public ITChartEvents_OnSeriesBeforeDrawValuesEventHandler m_OnSeriesBeforeDrawValuesDelegate;

        public ITChartEvents_OnSeriesAfterDrawValuesEventHandler m_OnSeriesAfterDrawValuesDelegate;

        public ITChartEvents_OnMarkTipToolGetTextEventHandler m_OnMarkTipToolGetTextDelegate;

        public ITChartEvents_OnCursorToolChangeEventHandler m_OnCursorToolChangeDelegate;

        public ITChartEvents_OnDrawLineToolLineDragEventHandler m_OnDrawLineToolLineDragDelegate;

        public ITChartEvents_OnDrawLineToolNewLineEventHandler m_OnDrawLineToolNewLineDelegate;

        public ITChartEvents_OnDrawLineToolDraggedLineEventHandler m_OnDrawLineToolDraggedLineDelegate;

        public ITChartEvents_OnDrawLineToolSelectLineEventHandler m_OnDrawLineToolSelectLineDelegate;

        public ITChartEvents_OnCalendarSeriesChangeEventHandler m_OnCalendarSeriesChangeDelegate;

        public ITChartEvents_OnSeriesBeforeAddEventHandler m_OnSeriesBeforeAddDelegate;

        public ITChartEvents_OnAfterDrawEventHandler m_OnAfterDrawDelegate;

        public ITChartEvents_OnBeforeDrawSeriesEventHandler m_OnBeforeDrawSeriesDelegate;

        public ITChartEvents_OnBeforeDrawAxesEventHandler m_OnBeforeDrawAxesDelegate;

        public ITChartEvents_OnClickEventHandler m_OnClickDelegate;

        public ITChartEvents_OnClickAxisEventHandler m_OnClickAxisDelegate;

        public ITChartEvents_OnClickBackgroundEventHandler m_OnClickBackgroundDelegate;

        public ITChartEvents_OnClickLegendEventHandler m_OnClickLegendDelegate;

        public ITChartEvents_OnClickSeriesEventHandler m_OnClickSeriesDelegate;

        public ITChartEvents_OnDblClickEventHandler m_OnDblClickDelegate;

        public ITChartEvents_OnDragDropEventHandler m_OnDragDropDelegate;

        public ITChartEvents_OnDragOverEventHandler m_OnDragOverDelegate;

        public ITChartEvents_OnEndDragEventHandler m_OnEndDragDelegate;

        public ITChartEvents_OnEnterEventHandler m_OnEnterDelegate;

        public ITChartEvents_OnExitEventHandler m_OnExitDelegate;

        public ITChartEvents_OnGetAxisLabelEventHandler m_OnGetAxisLabelDelegate;

        public ITChartEvents_OnGetLegendRectEventHandler m_OnGetLegendRectDelegate;

        public ITChartEvents_OnGetNextAxisLabelEventHandler m_OnGetNextAxisLabelDelegate;

        public ITChartEvents_OnMouseDownEventHandler m_OnMouseDownDelegate;

        public ITChartEvents_OnMouseMoveEventHandler m_OnMouseMoveDelegate;

        public ITChartEvents_OnMouseUpEventHandler m_OnMouseUpDelegate;

        public ITChartEvents_OnPageChangeEventHandler m_OnPageChangeDelegate;

        public ITChartEvents_OnResizeEventHandler m_OnResizeDelegate;

        public ITChartEvents_OnScrollEventHandler m_OnScrollDelegate;

        public ITChartEvents_OnStartDragEventHandler m_OnStartDragDelegate;

        public ITChartEvents_OnUndoZoomEventHandler m_OnUndoZoomDelegate;

        public ITChartEvents_OnZoomEventHandler m_OnZoomDelegate;

        public ITChartEvents_OnAllowScrollEventHandler m_OnAllowScrollDelegate;

        public ITChartEvents_OnGetLegendPosEventHandler m_OnGetLegendPosDelegate;

        public ITChartEvents_OnGetLegendTextEventHandler m_OnGetLegendTextDelegate;

        public ITChartEvents_OnDatabaseRecordEventHandler m_OnDatabaseRecordDelegate;

        public ITChartEvents_OnTimerEventHandler m_OnTimerDelegate;

        public ITChartEvents_OnGetSeriesMarkEventHandler m_OnGetSeriesMarkDelegate;

        /// <summary>
        /// Zero after construction; no event method reads or writes it, so dispatch does not depend
        /// on its value.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The third argument is passed by ref, so a handler may replace the pointer style and the
        /// caller sees the new value. For example, if the caller passes style X and the handler
        /// assigns Y, the caller gets Y; with no handler it keeps X.
        /// </summary>
        public void OnGetSeriesPointerStyle(int a, int b, ref EPointerStyle c)
        {
            if (m_OnGetSeriesPointerStyleDelegate != null)
            {
                m_OnGetSeriesPointerStyleDelegate(a, b, ref c);
                // No fallback runs after the handler: whatever the handler did, including changes
                // to ref arguments, is the method's whole effect. Any exception the handler throws
                // propagates to the caller, because nothing here catches it.
                return;
            }
            return;
        }

        /// <summary>
        /// Both the double and the uint are ref, so the handler can change either, both or neither,
        /// and the caller sees each final value separately.
        /// </summary>
        public void OnGetSeriesContourLevel(int a, int b, ref double c, ref uint d)
        {
            if (m_OnGetSeriesContourLevelDelegate != null)
            {
                m_OnGetSeriesContourLevelDelegate(a, b, ref c, ref d);
                return;
            }
            return;
        }

        /// <summary>
        /// Parameterless events only signal that something happened; the handler gets no data from
        /// this call and returns none.
        /// </summary>
        public void OnBeforeDrawChart()
        {
            if (m_OnBeforeDrawChartDelegate != null)
            {
                m_OnBeforeDrawChartDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// The single int goes to the handler by value, so the caller cannot see any change the
        /// handler makes to it.
        /// </summary>
        public void OnSeriesBeforeDrawValues(int a)
        {
            if (m_OnSeriesBeforeDrawValuesDelegate != null)
            {
                m_OnSeriesBeforeDrawValuesDelegate(a);
                return;
            }
            return;
        }

        public void OnSeriesAfterDrawValues(int a)
        {
            if (m_OnSeriesAfterDrawValuesDelegate != null)
            {
                m_OnSeriesAfterDrawValuesDelegate(a);
                return;
            }
            return;
        }

        /// <summary>
        /// The handler may assign a different string to the ref argument, and that reference is
        /// what the caller receives. With no handler, the caller gets back the same reference it
        /// passed, null included.
        /// </summary>
        public void OnMarkTipToolGetText(int a, ref string b)
        {
            if (m_OnMarkTipToolGetTextDelegate != null)
            {
                m_OnMarkTipToolGetTextDelegate(a, ref b);
                return;
            }
            return;
        }

        /// <summary>
        /// All seven values are passed by value in their declared order, so a handler can read them
        /// but cannot hand any change back through this call.
        /// </summary>
        public void OnCursorToolChange(int a, int b, int c, double d, double e, int f, int g)
        {
            if (m_OnCursorToolChangeDelegate != null)
            {
                m_OnCursorToolChangeDelegate(a, b, c, d, e, f, g);
                return;
            }
            return;
        }

        /// <summary>
        /// The four draw-line-tool events follow the same pattern, but each reads its own field, so
        /// a handler assigned to one never runs for the others.
        /// </summary>
        public void OnDrawLineToolLineDrag()
        {
            if (m_OnDrawLineToolLineDragDelegate != null)
            {
                m_OnDrawLineToolLineDragDelegate();
                return;
            }
            return;
        }

        public void OnDrawLineToolNewLine()
        {
            if (m_OnDrawLineToolNewLineDelegate != null)
            {
                m_OnDrawLineToolNewLineDelegate();
                return;
            }
            return;
        }

        public void OnDrawLineToolDraggedLine()
        {
            if (m_OnDrawLineToolDraggedLineDelegate != null)
            {
                m_OnDrawLineToolDraggedLineDelegate();
                return;
            }
            return;
        }

        public void OnDrawLineToolSelectLine()
        {
            if (m_OnDrawLineToolSelectLineDelegate != null)
            {
                m_OnDrawLineToolSelectLineDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// The int and the double go through by value; the handler cannot change what the caller
        /// holds.
        /// </summary>
        public void OnCalendarSeriesChange(int a, double b)
        {
            if (m_OnCalendarSeriesChangeDelegate != null)
            {
                m_OnCalendarSeriesChangeDelegate(a, b);
                return;
            }
            return;
        }

        /// <summary>
        /// With several handlers combined into the field, each runs in turn on the same ref bool,
        /// so a later handler sees what an earlier one wrote, and the caller receives the last
        /// value written.
        /// </summary>
        public void OnSeriesBeforeAdd(int a, ref bool b)
        {
            if (m_OnSeriesBeforeAddDelegate != null)
            {
                m_OnSeriesBeforeAddDelegate(a, ref b);
                return;
            }
            return;
        }

        public void OnAfterDraw()
        {
            if (m_OnAfterDrawDelegate != null)
            {
                m_OnAfterDrawDelegate();
                return;
            }
            return;
        }

        public void OnBeforeDrawSeries()
        {
            if (m_OnBeforeDrawSeriesDelegate != null)
            {
                m_OnBeforeDrawSeriesDelegate();
                return;
            }
            return;
        }

        public void OnBeforeDrawAxes()
        {
            if (m_OnBeforeDrawAxesDelegate != null)
            {
                m_OnBeforeDrawAxesDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// The click and double-click events carry no arguments, unlike the axis, background,
        /// legend and series click events that follow.
        /// </summary>
        public void OnClick()
        {
            if (m_OnClickDelegate != null)
            {
                m_OnClickDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// The button and shift-state enum values are forwarded unchanged with the three ints; all
        /// five are by value.
        /// </summary>
        public void OnClickAxis(int a, EMouseButton b, EShiftState c, int d, int e)
        {
            if (m_OnClickAxisDelegate != null)
            {
                m_OnClickAxisDelegate(a, b, c, d, e);
                return;
            }
            return;
        }

        public void OnClickBackground(EMouseButton a, EShiftState b, int c, int d)
        {
            if (m_OnClickBackgroundDelegate != null)
            {
                m_OnClickBackgroundDelegate(a, b, c, d);
                return;
            }
            return;
        }

        public void OnClickLegend(EMouseButton a, EShiftState b, int c, int d)
        {
            if (m_OnClickLegendDelegate != null)
            {
                m_OnClickLegendDelegate(a, b, c, d);
                return;
            }
            return;
        }

        /// <summary>
        /// Six values go through by value in the same order; the handler cannot return anything to
        /// the caller here.
        /// </summary>
        public void OnClickSeries(int a, int b, EMouseButton c, EShiftState d, int e, int f)
        {
            if (m_OnClickSeriesDelegate != null)
            {
                m_OnClickSeriesDelegate(a, b, c, d, e, f);
                return;
            }
            return;
        }

        public void OnDblClick()
        {
            if (m_OnDblClickDelegate != null)
            {
                m_OnDblClickDelegate();
                return;
            }
            return;
        }

        public void OnDragDrop(int a, int b)
        {
            if (m_OnDragDropDelegate != null)
            {
                m_OnDragDropDelegate(a, b);
                return;
            }
            return;
        }

        /// <summary>
        /// Only the last argument is ref; the handler may set the bool and the caller reads it
        /// back, while the two ints and the drag state are copies.
        /// </summary>
        public void OnDragOver(int a, int b, EDragState c, ref bool d)
        {
            if (m_OnDragOverDelegate != null)
            {
                m_OnDragOverDelegate(a, b, c, ref d);
                return;
            }
            return;
        }

        public void OnEndDrag(int a, int b)
        {
            if (m_OnEndDragDelegate != null)
            {
                m_OnEndDragDelegate(a, b);
                return;
            }
            return;
        }

        public void OnEnter()
        {
            if (m_OnEnterDelegate != null)
            {
                m_OnEnterDelegate();
                return;
            }
            return;
        }

        public void OnExit()
        {
            if (m_OnExitDelegate != null)
            {
                m_OnExitDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// The three ints are input only; the ref string is the one value a handler can replace for
        /// the caller.
        /// </summary>
        public void OnGetAxisLabel(int a, int b, int c, ref string d)
        {
            if (m_OnGetAxisLabelDelegate != null)
            {
                m_OnGetAxisLabelDelegate(a, b, c, ref d);
                return;
            }
            return;
        }

        /// <summary>
        /// All four ints are ref, so the handler can rewrite any subset. For example, if the caller
        /// passes 10, 20, 110, 80 and the handler sets only the third to 150, the caller gets 10,
        /// 20, 150, 80.
        /// </summary>
        public void OnGetLegendRect(ref int a, ref int b, ref int c, ref int d)
        {
            if (m_OnGetLegendRectDelegate != null)
            {
                m_OnGetLegendRectDelegate(ref a, ref b, ref c, ref d);
                return;
            }
            return;
        }

        /// <summary>
        /// The double and the bool are both ref, so the handler can change either and the caller
        /// sees both results; the two ints are copies.
        /// </summary>
        public void OnGetNextAxisLabel(int a, int b, ref double c, ref bool d)
        {
            if (m_OnGetNextAxisLabelDelegate != null)
            {
                m_OnGetNextAxisLabelDelegate(a, b, ref c, ref d);
                return;
            }
            return;
        }

        /// <summary>
        /// Mouse down and mouse up take the button, shift state and two ints; mouse move omits the
        /// button and takes only shift state and two ints.
        /// </summary>
        public void OnMouseDown(EMouseButton a, EShiftState b, int c, int d)
        {
            if (m_OnMouseDownDelegate != null)
            {
                m_OnMouseDownDelegate(a, b, c, d);
                return;
            }
            return;
        }

        public void OnMouseMove(EShiftState a, int b, int c)
        {
            if (m_OnMouseMoveDelegate != null)
            {
                m_OnMouseMoveDelegate(a, b, c);
                return;
            }
            return;
        }

        public void OnMouseUp(EMouseButton a, EShiftState b, int c, int d)
        {
            if (m_OnMouseUpDelegate != null)
            {
                m_OnMouseUpDelegate(a, b, c, d);
                return;
            }
            return;
        }

        public void OnPageChange()
        {
            if (m_OnPageChangeDelegate != null)
            {
                m_OnPageChangeDelegate();
                return;
            }
            return;
        }

        public void OnResize()
        {
            if (m_OnResizeDelegate != null)
            {
                m_OnResizeDelegate();
                return;
            }
            return;
        }

        public void OnScroll()
        {
            if (m_OnScrollDelegate != null)
            {
                m_OnScrollDelegate();
                return;
            }
            return;
        }

        public void OnStartDrag()
        {
            if (m_OnStartDragDelegate != null)
            {
                m_OnStartDragDelegate();
                return;
            }
            return;
        }

        public void OnUndoZoom()
        {
            if (m_OnUndoZoomDelegate != null)
            {
                m_OnUndoZoomDelegate();
                return;
            }
            return;
        }

        public void OnZoom()
        {
            if (m_OnZoomDelegate != null)
            {
                m_OnZoomDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// The axis type is passed by value, while the two doubles and the bool are ref, so the
        /// handler may adjust any of those three for the caller.
        /// </summary>
        public void OnAllowScroll(EAxisType a, ref double b, ref double c, ref bool d)
        {
            if (m_OnAllowScrollDelegate != null)
            {
                m_OnAllowScrollDelegate(a, ref b, ref c, ref d);
                return;
            }
            return;
        }

        /// <summary>
        /// The first int is by value and the other three are ref; unchanged ref values reach the
        /// caller as it passed them.
        /// </summary>
        public void OnGetLegendPos(int a, ref int b, ref int c, ref int d)
        {
            if (m_OnGetLegendPosDelegate != null)
            {
                m_OnGetLegendPosDelegate(a, ref b, ref c, ref d);
                return;
            }
            return;
        }

        /// <summary>
        /// The two ints are copies and the string is ref, so only the string can come back changed.
        /// </summary>
        public void OnGetLegendText(int a, int b, ref string c)
        {
            if (m_OnGetLegendTextDelegate != null)
            {
                m_OnGetLegendTextDelegate(a, b, ref c);
                return;
            }
            return;
        }

        /// <summary>
        /// The bool is ref and follows the same rule as other ref flags: the caller sees the
        /// handler's last write or its own value if none.
        /// </summary>
        public void OnDatabaseRecord(int a, int b, ref bool c)
        {
            if (m_OnDatabaseRecordDelegate != null)
            {
                m_OnDatabaseRecordDelegate(a, b, ref c);
                return;
            }
            return;
        }

        /// <summary>
        /// Like the other parameterless events, the timer callback only invokes the handler if one
        /// is assigned.
        /// </summary>
        public void OnTimer()
        {
            if (m_OnTimerDelegate != null)
            {
                m_OnTimerDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// The ref string may be replaced by the handler; with several handlers combined, each sees
        /// the string left by the one before.
        /// </summary>
        public void OnGetSeriesMark(int a, int b, ref string c)
        {
            if (m_OnGetSeriesMarkDelegate != null)
            {
                m_OnGetSeriesMarkDelegate(a, b, ref c);
                return;
            }
            return;
        }

        /// <summary>
        /// Internal, so only code in this assembly can create an instance. The assignments match
        /// the defaults the runtime already gives fields, so a new instance starts with every event
        /// silent and the int at zero.
        /// </summary>
        internal ITChartEvents_SinkHelper()
        {
            m_dwCookie = 0;
            this.m_OnGetSeriesPointerStyleDelegate = null;
            this.m_OnGetSeriesContourLevelDelegate = null;
            this.m_OnBeforeDrawChartDelegate = null;
            this.m_OnSeriesBeforeDrawValuesDelegate = null;
            this.m_OnSeriesAfterDrawValuesDelegate = null;
            this.m_OnMarkTipToolGetTextDelegate = null;
            this.m_OnCursorToolChangeDelegate = null;
            this.m_OnDrawLineToolLineDragDelegate = null;
            this.m_OnDrawLineToolNewLineDelegate = null;
            this.m_OnDrawLineToolDraggedLineDelegate = null;
            this.m_OnDrawLineToolSelectLineDelegate = null;
            this.m_OnCalendarSeriesChangeDelegate = null;
            this.m_OnSeriesBeforeAddDelegate = null;
            this.m_OnAfterDrawDelegate = null;
            this.m_OnBeforeDrawSeriesDelegate = null;
            this.m_OnBeforeDrawAxesDelegate = null;
            this.m_OnClickDelegate = null;
            this.m_OnClickAxisDelegate = null;
            this.m_OnClickBackgroundDelegate = null;
            this.m_OnClickLegendDelegate = null;
            this.m_OnClickSeriesDelegate = null;
            this.m_OnDblClickDelegate = null;
            this.m_OnDragDropDelegate = null;
            this.m_OnDragOverDelegate = null;
            this.m_OnEndDragDelegate = null;
            this.m_OnEnterDelegate = null;
            this.m_OnExitDelegate = null;
            this.m_OnGetAxisLabelDelegate = null;
            this.m_OnGetLegendRectDelegate = null;
            this.m_OnGetNextAxisLabelDelegate = null;
            this.m_OnMouseDownDelegate = null;
            this.m_OnMouseMoveDelegate = null;
            this.m_OnMouseUpDelegate = null;
            this.m_OnPageChangeDelegate = null;
            this.m_OnResizeDelegate = null;
            this.m_OnScrollDelegate = null;
            this.m_OnStartDragDelegate = null;
            this.m_OnUndoZoomDelegate = null;
            this.m_OnZoomDelegate = null;
            this.m_OnAllowScrollDelegate = null;
            this.m_OnGetLegendPosDelegate = null;
            this.m_OnGetLegendTextDelegate = null;
            this.m_OnDatabaseRecordDelegate = null;
            this.m_OnTimerDelegate = null;
            this.m_OnGetSeriesMarkDelegate = null;
        }
    }
}
