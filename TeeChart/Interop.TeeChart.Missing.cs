namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    // Types the other files of this assembly name but nothing declared. Where no GUID was given
    // anywhere, the GUID below is a fresh random one (not the control's real IID), so a
    // QueryInterface for these on the real control fails; the members are only the ones something
    // in this solution calls, with DispIds that are guesses unless a comment says otherwise.

    [ComImport]
    [Guid("34FECD60-9E2E-49F4-918E-7941BADF667E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IArrowSeries
    {
    }

    [ComImport]
    [Guid("46FD845B-742B-4B18-A69A-2EDAD4828C0C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAverageFunction
    {
    }

    [ComImport]
    [Guid("D942FA51-74E7-40EA-BA4F-C3E9E4E8C64C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisLabels
    {
    }

    [ComImport]
    [Guid("9B4F2BE0-A9B6-4EF1-BA72-2BEA9E9F09F0")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisTitle
    {
    }

    [ComImport]
    [Guid("702364E0-8855-4E0C-BA5A-B90C192D3E97")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IBar3DSeries
    {
    }

    [ComImport]
    [Guid("2B58FF3D-F76C-421D-8228-B8C53C69B584")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IContourSeries
    {
    }

    [ComImport]
    [Guid("783B0C50-86D7-41AF-895B-F8176ADFC5C7")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ICurveFittingFunction
    {
    }

    [ComImport]
    [Guid("0095A5C4-DCE5-4360-A37A-FDE237F5152A")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IErrorBarSeries
    {
    }

    [ComImport]
    [Guid("1D483C14-63AE-4CCD-99C6-2657385E65F9")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IErrorSeries
    {
    }

    [ComImport]
    [Guid("587C2769-0E95-458A-B0AD-6247D668A01A")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IExpAvgFunction
    {
    }

    [ComImport]
    [Guid("F754540F-7A39-4EEE-B366-C91B9246CCD5")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IExplodedSlices
    {
    }

    [ComImport]
    [Guid("2D1CAC66-D148-4ABB-843A-38BAFD87B90F")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IExportFormat
    {
    }

    [ComImport]
    [Guid("BAE8B3AF-24BD-4A52-ADF5-6050E7AFF7CD")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFastLineSeries
    {
    }

    [ComImport]
    [Guid("6725D8A6-E848-40FE-B6F9-C92E7D1644A1")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFunnelSeries
    {
    }

    [ComImport]
    [Guid("B9A5A01D-775E-4C8A-8A06-93DB03FA56C4")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGanttSeries
    {
    }

    [ComImport]
    [Guid("FDF7F843-4472-4BF5-83AE-55DF395E1838")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGradient
    {
    }

    [ComImport]
    [Guid("13F1AA78-9EFB-4EF1-B490-F7B819C8CE41")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IHighLowSeries
    {
    }

    [ComImport]
    [Guid("213D125B-625E-4E7F-AE78-753CD231926D")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IHistogramSeries
    {
    }

    [ComImport]
    [Guid("395BF8AF-451B-4145-A7D9-C34E66C734BA")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IHorizBarSeries
    {
    }

    [ComImport]
    [Guid("47025CA4-2F10-4A38-B3F5-E2B272886DB3")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IHorizBoxPlotSeries
    {
    }

    [ComImport]
    [Guid("9C7BFAAC-45BF-4568-BE99-0EBF4FB2750E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IHorizLineSeries
    {
    }

    [ComImport]
    [Guid("700BA047-F766-491A-BE9F-D1A01C7352D0")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITeeCustomShape
    {
    }

    [ComImport]
    [Guid("5F794785-A15D-4FC7-81C2-24E0077B0F4E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITeeFont
    {
    }

    [ComImport]
    [Guid("4DC3481F-4F00-4A5D-B813-59BC554468EC")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITeeShapePanel
    {
    }

    [ComImport]
    [Guid("EF7AE294-4637-4F80-BC81-5FD692152596")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITeeShapePosition
    {
    }

    [ComImport]
    [Guid("E9003035-B983-4B95-B1AE-E285829BB4F4")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITriSurfaceSeries
    {
    }

    [ComImport]
    [Guid("9D170C7A-50A9-444E-A210-488C7BAF3937")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVolumeSeries
    {
    }
    [ComImport]
    [Guid("CD270195-8C46-4B7F-B12F-335B44DC362C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAspect
    {
    }

    [ComImport]
    [Guid("2BA19EA3-18BB-45E3-B688-D2D239FF4F7D")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IExport
    {
    }

    [ComImport]
    [Guid("8A013795-8660-4F2D-9991-6B3015F08B16")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITeeEditorOptions
    {
    }

    [ComImport]
    [Guid("224815E6-A31C-4526-8676-CDB5E8821116")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITeeEditorShowPages
    {
    }

    /// <summary>
    /// The chart's axes. Only Left and Bottom are called here; the DispIds are guesses.
    /// </summary>
    [ComImport]
    [Guid("D03D809E-EA97-49D4-8C00-93F2A3F066BF")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxes
    {
        [DispId(1)]
        IAxis Left { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(4)]
        IAxis Bottom { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// A chart title (Header, SubHeader, Footer, SubFooter). Text holds one string per line, so
    /// Visual Basic writes the first line as Header.Text(0).
    /// </summary>
    [ComImport]
    [Guid("A281339B-6F39-44C4-A2DC-A0936E073ECD")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITitles
    {
        [DispId(12)]
        IStrings Text { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(12)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// The chart's tools; Items (the default, DispId 0) takes the tool's index, so Visual Basic
    /// writes Tools(1).
    /// </summary>
    [ComImport]
    [Guid("6F7538E9-CB43-4CB1-B6C8-4754F5B0F883")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IToolList
    {
        [DispId(0)]
        [IndexerName("Items")]
        ITools this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// One tool of the chart; the as... properties give its specific interface.
    /// </summary>
    [ComImport]
    [Guid("AFAE2740-BCD2-4A86-9B9D-103F99D7AEAA")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITools
    {
        [DispId(5)]
        IAnnotationTool asAnnotation { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// Stacking mode of ILine3DSeries.MultiLine. The values follow EMultiArea (none, stacked,
    /// stacked 100 %); they are inferred, not read from the type library.
    /// </summary>
    [Guid("0E67D638-9E7D-47A0-922D-8E98D38FD29E")]
    public enum EMultiLine
    {
        mlNone = 0,

        mlStacked = 1,

        mlStacked100 = 2,
    }

    /// <summary>
    /// One value list of a series (X, Y, or a series-specific list). Value is the default indexed
    /// property (DispId 0), so Visual Basic reads and writes it as List.Value(i) or List(i).
    /// </summary>
    [ComImport]
    [Guid("A1D283E4-B56C-4FCE-B782-179D0ED76C93")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IValueList
    {
        [DispId(0)]
        [IndexerName("Value")]
        double this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(0)] set; }
    }

    /// <summary>
    /// All value lists of a series; Items (the default, DispId 0) takes the list's index, 0 being
    /// the X list.
    /// </summary>
    [ComImport]
    [Guid("1FCCE4C0-50C8-4AFD-A83E-1BE032E41273")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IValueLists
    {
        [DispId(0)]
        [IndexerName("Items")]
        IValueList this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
