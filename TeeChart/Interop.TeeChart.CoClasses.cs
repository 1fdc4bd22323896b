namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Default interface of the chart editor component. No IID was given anywhere, so the GUID is
    /// a random one, not the control's.
    /// </summary>
    [ComImport]
    [Guid("CCFB4538-5267-4481-8F0C-A914B81A95F5")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public partial interface ITeeEditor : ITeeLinked
    {
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void AboutBox();

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ShowEditor();
    }

    /// <summary>
    /// Default interface of the commander toolbar. No IID was given anywhere, so the GUID is a
    /// random one, not the control's.
    /// </summary>
    [ComImport]
    [Guid("5789178E-BCED-45EF-B55A-4D82F968F27F")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public partial interface ITeeCommander : ITeeLinked
    {
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void AboutBox();
    }

    /// <summary>
    /// Coclass interface: "new TChart()" creates TChartClass; it carries the IID of ITChart.
    /// </summary>
    [ComImport]
    [Guid("B6C10485-FB89-11D4-93C9-006008A7EED4")]
    [CoClass(typeof(TChartClass))]
    public interface TChart : ITChart, ITChartEvents_Event
    {
    }

    /// <summary>
    /// Coclass interface: "new TeeEditor()" creates TeeEditorClass; it carries the IID of ITeeEditor.
    /// </summary>
    [ComImport]
    [Guid("CCFB4538-5267-4481-8F0C-A914B81A95F5")]
    [CoClass(typeof(TeeEditorClass))]
    public interface TeeEditor : ITeeEditor
    {
    }

    /// <summary>
    /// Coclass interface: "new TeeCommander()" creates TeeCommanderClass; it carries the IID of ITeeCommander.
    /// </summary>
    [ComImport]
    [Guid("5789178E-BCED-45EF-B55A-4D82F968F27F")]
    [CoClass(typeof(TeeCommanderClass))]
    public interface TeeCommander : ITeeCommander, ITeeCommanderEvents_Event
    {
    }

    /// <summary>
    /// Coclass interface: "new TeeListBox()" creates TeeListBoxClass; it carries the IID of ITeeListBox.
    /// </summary>
    [ComImport]
    [Guid("B6C1052B-FB89-11D4-93C9-006008A7EED4")]
    [CoClass(typeof(TeeListBoxClass))]
    public interface TeeListBox : ITeeListBox, ITeeListBoxEvents_Event
    {
    }

    /// <summary>
    /// Coclass interface: "new TeePreviewPanel()" creates TeePreviewPanelClass; it carries the IID of ITeePreviewPanel.
    /// </summary>
    [ComImport]
    [Guid("252A62F5-0C94-48E0-90AD-7B64200E53C1")]
    [CoClass(typeof(TeePreviewPanelClass))]
    public interface TeePreviewPanel : ITeePreviewPanel, ITeePreviewPanelEvents_Event
    {
    }

    /// <summary>
    /// Coclass interface: "new TeePreviewer()" creates TeePreviewerClass; it carries the IID of ITeePreviewer.
    /// </summary>
    [ComImport]
    [Guid("B6C1052F-FB89-11D4-93C9-006008A7EED4")]
    [CoClass(typeof(TeePreviewerClass))]
    public interface TeePreviewer : ITeePreviewer
    {
    }

    /// <summary>
    /// Coclass interface: "new ChartEditorPanel()" creates ChartEditorPanelClass; it carries the IID of IChartEditorPanel.
    /// </summary>
    [ComImport]
    [Guid("8A48BA34-FA69-4168-A477-026F96344C49")]
    [CoClass(typeof(ChartEditorPanelClass))]
    public interface ChartEditorPanel : IChartEditorPanel
    {
    }

    /// <summary>
    /// Coclass interface: "new ChartGrid()" creates ChartGridClass; it carries the IID of IChartGrid.
    /// </summary>
    [ComImport]
    [Guid("FD15F1C9-69D8-4FAE-9A96-DD2E0B88DDD4")]
    [CoClass(typeof(ChartGridClass))]
    public interface ChartGrid : IChartGrid, IChartGridEvents_Event
    {
    }

    /// <summary>
    /// Coclass interface: "new ChartGridNavigator()" creates ChartGridNavigatorClass; it carries the IID of IChartGridNavigator.
    /// </summary>
    [ComImport]
    [Guid("9A52F188-2664-4615-B199-B9AA9AD22861")]
    [CoClass(typeof(ChartGridNavigatorClass))]
    public interface ChartGridNavigator : IChartGridNavigator
    {
    }

    /// <summary>
    /// Coclass interface: "new ChartPageNavigator()" creates ChartPageNavigatorClass; it carries the IID of IChartPageNavigator.
    /// </summary>
    [ComImport]
    [Guid("32268BD8-C0D1-473D-A13C-65AB4A58397B")]
    [CoClass(typeof(ChartPageNavigatorClass))]
    public interface ChartPageNavigator : IChartPageNavigator
    {
    }

    /// <summary>
    /// Coclass interface: "new SeriesTextSource()" creates SeriesTextSourceClass; it carries the IID of ISeriesTextSource.
    /// </summary>
    [ComImport]
    [Guid("4061F8F0-1D1C-11D5-9401-006008A7EED4")]
    [CoClass(typeof(SeriesTextSourceClass))]
    public interface SeriesTextSource : ISeriesTextSource
    {
    }
}
