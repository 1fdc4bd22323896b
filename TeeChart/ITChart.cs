/*
 * Declares part of the COM-imported chart control interface. It covers adding, changing, cloning,
 * exchanging and removing series by integer index, plus drawing, repainting, editor dialogs and
 * series color helpers. Every member is an InternalCall, so each call is forwarded through COM to
 * the external chart component. A series is addressed by index, and Series turns an index into an
 * ISeries for per-series access.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
    [Guid("B6C10485-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4176)]
    [ComImport]
    public partial interface ITChart
    {
        /// <summary>
        /// Dispatch ID -552 is the standard COM About box slot, which container hosts can invoke
        /// directly.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AboutBox();

        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddSeries([In] ESeriesClass SeriesClass);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        void ChangeSeriesType([In] int SeriesIndex, [In] ESeriesClass NewSeriesType);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        int CloneSeries([In] int SourceSeriesIndex);

        /// <summary>
        /// Takes a device context handle as an int, then the Left, Top, Right and Bottom edges of
        /// the target rectangle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        void Draw([In] int DC, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom);

        [DispId(32)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExchangeSeries([In] int Series1, [In] int Series2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(33)]
        double GetDateTimeStep([In] EDateTimeStep DateTimeStep);

        /// <summary>
        /// The result is a uint in OLE_COLOR form; convert it with ColorTranslator.FromOle to get a
        /// managed Color.
        /// </summary>
        [DispId(34)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint GetFreeSeriesColor([In] bool CheckBackgroundColor);

        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISeries GetLabelsSeries([In] EAxisType DestAxis);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(36)]
        bool IsFreeSeriesColor([ComAliasName("stdole.OLE_COLOR"), In] uint AColor, [In] bool CheckBackgroundColor);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(37)]
        void RemoveAllSeries();

        [DispId(38)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveSeries([In] int SeriesIndex);

        [DispId(39)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Repaint();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(40)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string SeriesTitleLegend([In] int ASeriesIndex);

        /// <summary>
        /// SeriesIndex is optional, and the C# compiler inserts -1 at each call site that omits it.
        /// </summary>
        [DispId(41)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ShowEditor(int SeriesIndex = -1);

        [DispId(42)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void StopMouse();

        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EditOneSeries([In] int SeriesIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(50)]
        void ChartRect([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);

        [DispId(55)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ClearChart();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(54)]
        void RefreshData();

        /// <summary>
        /// Returns the series at the given index as a COM interface pointer wrapped in a runtime
        /// callable wrapper.
        /// </summary>
        [DispId(56)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISeries Series([In] int SeriesIndex);
    }
}
