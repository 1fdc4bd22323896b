/*
 * Gives managed code a creatable COM chart control whose members have no managed bodies: each call
 * is dispatched by the runtime to the native chart by dispatch id, and chart events return through
 * the named source interface. Integer parameters pick series, series objects come back as COM
 * interface pointers, and colors cross as 32-bit OLE_COLOR values.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("B6C10489-FB89-11D4-93C9-006008A7EED4"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ComSourceInterfaces("TeeChart.ITChartEvents\0\0")]
    public partial class TChartClass : ITChart, TChart, ITChartEvents_Event
    {
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
        /// <summary>
        /// The ESeriesClass value crosses COM as its underlying integer, and the native side
        /// returns an int.
        /// </summary>
        [DispId(0x1c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddSeries([In] ESeriesClass SeriesClass);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1d)]
        public virtual extern void ChangeSeriesType([In] int SeriesIndex, [In] ESeriesClass NewSeriesType);
        [DispId(0x1e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CloneSeries([In] int SourceSeriesIndex);
        /// <summary>
        /// The device context and all four bounds are plain 32-bit ints passed by value, so the
        /// caller supplies the DC handle as an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)]
        public virtual extern void Draw([In] int DC, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)]
        public virtual extern void ExchangeSeries([In] int Series1, [In] int Series2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21)]
        public virtual extern double GetDateTimeStep([In] EDateTimeStep DateTimeStep);
        /// <summary>
        /// ComAliasName only records that the uint is an OLE_COLOR; managed code sees an unsigned
        /// 32-bit value.
        /// </summary>
        [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint GetFreeSeriesColor([In] bool CheckBackgroundColor);
        /// <summary>
        /// The native series comes back as a COM interface pointer that the runtime wraps as
        /// ISeries.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ISeries GetLabelsSeries([In] EAxisType DestAxis);
        /// <summary>
        /// Takes a color in the same OLE_COLOR form GetFreeSeriesColor returns, so one result can
        /// feed the other.
        /// </summary>
        [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsFreeSeriesColor([In, ComAliasName("stdole.OLE_COLOR")] uint AColor, [In] bool CheckBackgroundColor);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        public virtual extern void RemoveAllSeries();
        [DispId(0x26), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveSeries([In] int SeriesIndex);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x27)]
        public virtual extern void Repaint();
        /// <summary>
        /// The marshaller converts the returned BSTR into a managed string.
        /// </summary>
        [DispId(40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string SeriesTitleLegend([In] int ASeriesIndex);
        /// <summary>
        /// Optional with a default of -1 lets callers omit the argument; ShowEditor() then sends
        /// SeriesIndex = -1.
        /// </summary>
        [DispId(0x29), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowEditor([Optional, DefaultParameterValue(-1)] int SeriesIndex);
        [DispId(0x2a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void StopMouse();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2e)]
        public virtual extern void EditOneSeries([In] int SeriesIndex);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(50)]
        public virtual extern void ChartRect([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
        /// <summary>
        /// Ids are not in member order: ClearChart is 0x37 (55) while RefreshData is 0x36 (54), and
        /// dispatch binds by id, so each id must stay with its member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x37)]
        public virtual extern void ClearChart();
        [DispId(0x36), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RefreshData();
        /// <summary>
        /// Same interface marshalling as GetLabelsSeries, but chosen by an int rather than an axis
        /// enum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x38)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ISeries Series([In] int SeriesIndex);
    }
}
