/*
 * Declares the properties of a group of COM chart components twice: once on each interface and
 * once on the matching class as extern members. Each class member repeats its interface member's
 * name, type, accessors and DispId. Late-bound callers reach these members by that number, so the
 * two declarations must stay in step. The components connect in two ways. ITChart, ITeeEditor,
 * ITeePreviewer and IChartGrid expose read-only int ChartLink, EditorLink, PreviewerLink and
 * GridLink values, while the other components take write-only link setters and a write-only Chart
 * or Grid reference. Marshaling attributes fix how each value crosses the COM boundary: interface
 * pointers, BSTR strings, VARIANT objects and uint OLE_COLOR values.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    // Properties the Ax wrappers of AxInterop.TeeChart call on these interfaces, with the type,
    // the accessors and the DispId each wrapper declares. Where a wrapper gives no DispId
    // (ITChart.aSeries, IChartGrid.Colwidths) the number is a guess, unique within its interface.
    // The vtable order of these members is not the type library's, so early-bound calls on the
    // real control reach them only by chance; late-bound (IDispatch) calls go by DispId.

    public partial interface ITChart
    {
        /// <summary>
        /// Getter only. The IAspect object comes back as a COM interface pointer, so callers change
        /// it through its own members rather than by replacing it.
        /// </summary>
        [DispId(1)]
        IAspect Aspect { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Named Axis but typed IAxes. Use the name as it stands, because late-bound lookup by name
        /// must match it exactly.
        /// </summary>
        [DispId(2)]
        IAxes Axis { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Read-only interface pointer. No setter exists, so the chart keeps ownership of the
        /// ICanvas it hands out.
        /// </summary>
        [DispId(3)]
        ICanvas Canvas { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(3)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// A plain bool on a COM interface member marshals as a 16-bit VARIANT_BOOL by default:
        /// true crosses as -1 and false as 0.
        /// </summary>
        [DispId(4)]
        bool ClipPoints { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(4)] set; }

        /// <summary>
        /// Typed short, so only 16-bit values fit. An int such as 40000 needs an explicit cast and
        /// wraps to -25536.
        /// </summary>
        [DispId(5)]
        short Cursor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Same 16-bit short range as Cursor at DispId 5. A maintainer changing one type should
        /// check both.
        /// </summary>
        [DispId(6)]
        short DragCursor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// The EDragMode value crosses as its underlying integer. Casting an undeclared number to
        /// EDragMode still compiles and is passed through without a managed-side check.
        /// </summary>
        [DispId(7)]
        EDragMode DragMode { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(7)] set; }

        /// <summary>
        /// This Enabled uses DispId 8. ITeeCommander's Enabled uses the stock -514, so DispIds
        /// cannot be copied between interfaces by member name.
        /// </summary>
        [DispId(8)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(8)] set; }

        /// <summary>
        /// Read-only accessor for the IExport object. Its counterpart Import sits at DispId 13.
        /// </summary>
        [DispId(9)]
        IExport Export { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(9)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Footer returns ITitles, the same type as Header, SubHeader and SubFooter. Code written
        /// against ITitles works on all four.
        /// </summary>
        [DispId(10)]
        ITitles Footer { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(10)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Frame returns an IPen. Margins on ITeePreviewPanel returns the same pen type.
        /// </summary>
        [DispId(11)]
        IPen Frame { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(11)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Height, Left, Top and Width are separate int properties with their own DispIds (12, 14,
        /// 23, 26). Moving and resizing together takes four separate calls.
        /// </summary>
        [DispId(12)]
        int Height { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(12)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(12)] set; }

        /// <summary>
        /// Read-only IImport accessor. It is the partner of Export at DispId 9.
        /// </summary>
        [DispId(13)]
        IImport Import { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(13)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Left is an int with getter and setter. It is one of the four separate position
        /// properties described at Height.
        /// </summary>
        [DispId(14)]
        int Left { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(14)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(14)] set; }

        /// <summary>
        /// Read-only ILegend pointer. Settings are changed through the returned object.
        /// </summary>
        [DispId(15)]
        ILegend Legend { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(15)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Read-only IPage pointer at DispId 16. It is one of several sub-object getters numbered 1
        /// to 19 in this interface.
        /// </summary>
        [DispId(16)]
        IPage Page { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(16)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// IPanel accessor. No setter is declared, so the panel object cannot be swapped from
        /// managed code.
        /// </summary>
        [DispId(17)]
        IPanel Panel { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(17)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// IPrinter accessor, getter only. Like the other sub-objects, it marshals as an interface
        /// pointer.
        /// </summary>
        [DispId(18)]
        IPrinter Printer { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(18)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// IScroll accessor, the last of the contiguous DispIds 1 to 19 before the indexed aSeries
        /// at 20.
        /// </summary>
        [DispId(19)]
        IScroll Scroll { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(19)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Indexed property aSeries, written as get_/set_ methods sharing DispId 20 as ISeries does.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISeries get_aSeries([In] int SeriesIndex);

        /// <summary>
        /// Read-only count that pairs with get_aSeries(SeriesIndex). The valid index range is
        /// enforced by the control, not checked on the managed side.
        /// </summary>
        [DispId(21)]
        int SeriesCount { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(21)] get; }

        /// <summary>
        /// Header shares the ITitles type with Footer (10), SubHeader (52) and SubFooter (53).
        /// </summary>
        [DispId(22)]
        ITitles Header { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(22)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Top is an int with get and set. It belongs to the Left/Top/Width/Height group.
        /// </summary>
        [DispId(23)]
        int Top { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(23)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(23)] set; }

        /// <summary>
        /// Visible is a bool, so it marshals as VARIANT_BOOL like the other bool members here.
        /// </summary>
        [DispId(24)]
        bool Visible { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(24)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(24)] set; }

        /// <summary>
        /// Read-only IWalls pointer at DispId 25.
        /// </summary>
        [DispId(25)]
        IWalls Walls { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(25)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Width is an int with get and set. It belongs to the position group with Height, Left and
        /// Top.
        /// </summary>
        [DispId(26)]
        int Width { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(26)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(26)] set; }

        /// <summary>
        /// IZoom accessor at DispId 27. The next member jumps to DispId 43, so numbers here follow
        /// the control's dispatch table, not a running count.
        /// </summary>
        [DispId(27)]
        IZoom Zoom { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(27)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// TimerEnabled is a bool toggle at DispId 43. The interval it pairs with is the int at
        /// DispId 44 below.
        /// </summary>
        [DispId(43)]
        bool TimerEnabled { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(43)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(43)] set; }

        /// <summary>
        /// DispId 44 here has nothing to do with the Chart setters at 44 on the other interfaces.
        /// DispIds are scoped to their own interface.
        /// </summary>
        [DispId(44)]
        int TimerInterval { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(44)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(44)] set; }

        /// <summary>
        /// AutoRepaint is 45 on ITChart but 5 on ITeeEditor, so the same name maps to different
        /// numbers per interface.
        /// </summary>
        [DispId(45)]
        bool AutoRepaint { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(45)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(45)] set; }

        /// <summary>
        /// Read-only IEnvironment pointer at DispId 47. DispId 46 is skipped.
        /// </summary>
        [DispId(47)]
        IEnvironment Environment { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(47)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Getter-only int. The other components in this file take an int through write-only
        /// ChartLink setters, so a value read here has the type those setters accept.
        /// </summary>
        [DispId(48)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(48)] get; }

        /// <summary>
        /// Returns an ITeePoint2D interface rather than two ints. Reading the mouse position costs
        /// one call here, plus calls on the returned object.
        /// </summary>
        [DispId(49)]
        ITeePoint2D MousePosition { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(49)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Read-only IToolList pointer at DispId 51. DispId 50 is skipped.
        /// </summary>
        [DispId(51)]
        IToolList Tools { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(51)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// SubHeader is another ITitles, alongside Header, Footer and SubFooter.
        /// </summary>
        [DispId(52)]
        ITitles SubHeader { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(52)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// SubFooter is the last ITChart member, at DispId 53. It also returns ITitles.
        /// </summary>
        [DispId(53)]
        ITitles SubFooter { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(53)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    public partial interface IChartGrid
    {
        /// <summary>
        /// Set-only: C# cannot read this back. A caller that needs the linked value later must keep
        /// its own copy, for example the int read from ITChart.ChartLink.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Col is an int with get and set. Its range is bounded by the control, with ColCount at
        /// DispId 3 reporting the column total.
        /// </summary>
        [DispId(2)]
        int Col { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Read-only column count. It is the upper context for Col, LeftCol and the Colwidths
        /// index.
        /// </summary>
        [DispId(3)]
        int ColCount { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(3)] get; }

        /// <summary>
        /// Indexed property Colwidths, written as get_/set_ methods sharing DispId 4 as ISeries does.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        int get_Colwidths([In] int Index);

        /// <summary>
        /// This setter shares DispId 4 with get_Colwidths. IDispatch tells property-get from
        /// property-put by the invoke flags, not by number. Following the property-put convention,
        /// the new value is the last argument: set_Colwidths(2, 80) sets the width at index 2 to
        /// 80.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_Colwidths([In] int Index, [In] int Value);

        /// <summary>
        /// EditorMode is a bool with get and set, marshaled as VARIANT_BOOL.
        /// </summary>
        [DispId(5)]
        bool EditorMode { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Read-only int. Only the control changes GridHeight; managed code has no setter.
        /// </summary>
        [DispId(6)]
        int GridHeight { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(6)] get; }

        /// <summary>
        /// Read-only int, the companion of GridHeight at DispId 6.
        /// </summary>
        [DispId(7)]
        int GridWidth { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] get; }

        /// <summary>
        /// LeftCol is settable, unlike ColCount. It is an int index handled by the control.
        /// </summary>
        [DispId(8)]
        int LeftCol { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(8)] set; }

        /// <summary>
        /// Getter-only int. IChartGridNavigator declares a write-only int GridLink, so a value read
        /// here has the type that setter takes.
        /// </summary>
        [DispId(9)]
        int GridLink { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(9)] get; }

        /// <summary>
        /// ShowLabels is the first of three bool switches at DispIds 11 to 13. DispId 10 is
        /// skipped.
        /// </summary>
        [DispId(11)]
        bool ShowLabels { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(11)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(11)] set; }

        /// <summary>
        /// ShowColors is a bool switch at DispId 12, with the same VARIANT_BOOL marshaling as its
        /// neighbours.
        /// </summary>
        [DispId(12)]
        bool ShowColors { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(12)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(12)] set; }

        /// <summary>
        /// ShowFields is the last of the three Show switches, at DispId 13.
        /// </summary>
        [DispId(13)]
        bool ShowFields { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(13)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(13)] set; }

        /// <summary>
        /// Write-only TChart reference marshaled as an interface pointer. DispId 44 carries the
        /// Chart setter on most of the component interfaces in this file.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial interface ITeeEditor
    {
        /// <summary>
        /// Write-only int link. Its DispId is 1 here, as on the other component interfaces that
        /// declare ChartLink.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// String marshaled as BSTR both ways. Setting null passes a null BSTR.
        /// </summary>
        [DispId(2)]
        string EditorTitle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(2)] set; }

        /// <summary>
        /// ETeeEditorPage travels as its integer value. Out-of-range casts are not rejected on the
        /// managed side.
        /// </summary>
        [DispId(3)]
        ETeeEditorPage DefaultPage { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(3)] set; }

        /// <summary>
        /// AutoRepaint is DispId 5 here, not 45 as on ITChart. Each interface has its own
        /// numbering.
        /// </summary>
        [DispId(5)]
        bool AutoRepaint { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Read-only ITeeEditorShowPages pointer. Page visibility is changed through the returned
        /// object.
        /// </summary>
        [DispId(6)]
        ITeeEditorShowPages ShowPages { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(6)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// ITeeEditorOptions here and ITeePreviewerOptions on ITeePreviewer both sit at DispId 7
        /// under the name Options, but they are different types.
        /// </summary>
        [DispId(7)]
        ITeeEditorOptions Options { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Getter-only int. ITeeCommander takes a write-only int EditorLink, so a value read here
        /// has the type that setter accepts.
        /// </summary>
        [DispId(8)]
        int EditorLink { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(8)] get; }

        /// <summary>
        /// Set-only TChart reference. It is another route to a chart next to the int ChartLink at
        /// DispId 1.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial interface ITeePreviewer
    {
        /// <summary>
        /// Write-only int ChartLink at DispId 1, matching the other component interfaces.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// PreviewTitle is a BSTR string with get and set. A null string goes across as a null
        /// BSTR.
        /// </summary>
        [DispId(2)]
        string PreviewTitle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(2)] set; }

        /// <summary>
        /// A uint tagged with the stdole OLE_COLOR alias. ComAliasName only records the alias, and
        /// the value crosses as a plain 32-bit number. In the OLE_COLOR RGB form, red is 0x000000FF
        /// and blue is 0x00FF0000.
        /// </summary>
        [DispId(4)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint PaperColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(4)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(4)] set; }

        /// <summary>
        /// Getter-only int. ITeeCommander takes a write-only int PreviewerLink, so a value read
        /// here has the type that setter takes.
        /// </summary>
        [DispId(5)]
        int PreviewerLink { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] get; }

        /// <summary>
        /// Maximized is a bool with get and set, marshaled as VARIANT_BOOL.
        /// </summary>
        [DispId(6)]
        bool Maximized { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// Returns ITeePreviewerOptions, not the editor's options type, even though both members
        /// share the name Options and DispId 7.
        /// </summary>
        [DispId(7)]
        ITeePreviewerOptions Options { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Write-only TChart reference at DispId 44, the number the other component Chart setters
        /// use.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial interface ITeeCommander
    {
        /// <summary>
        /// Write-only int link at DispId 1. There is no getter, so the commander's current link
        /// cannot be read from managed code.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// LabelValues is a bool with get and set at DispId 2.
        /// </summary>
        [DispId(2)]
        bool LabelValues { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Takes a TeeEditor object reference, while EditorLink at DispId 5 takes an int. The
        /// commander has two separate setters for an editor.
        /// </summary>
        [DispId(3)]
        TeeEditor Editor { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(3)] set; }

        /// <summary>
        /// Object-reference counterpart of the int PreviewerLink at DispId 6. It is marshaled as an
        /// interface pointer.
        /// </summary>
        [DispId(4)]
        TeePreviewer Previewer { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(4)] set; }

        /// <summary>
        /// Write-only int. Its value type matches the getter-only ITeeEditor.EditorLink.
        /// </summary>
        [DispId(5)]
        int EditorLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Write-only int. Its value type matches the getter-only ITeePreviewer.PreviewerLink.
        /// </summary>
        [DispId(6)]
        int PreviewerLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// Vertical is a bool with get and set at DispId 7.
        /// </summary>
        [DispId(7)]
        bool Vertical { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(7)] set; }

        /// <summary>
        /// Typed object and marshaled as a VARIANT (UnmanagedType.Struct). Any value the runtime
        /// can turn into a VARIANT is accepted on the managed side. A managed array, for example,
        /// goes across as a SAFEARRAY.
        /// </summary>
        [DispId(8)]
        object Buttons { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(8)] [return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] [DispId(8)] set; }

        /// <summary>
        /// Controls uses the same VARIANT marshaling as Buttons. Its accepted contents are decided
        /// by the control, not by this declaration.
        /// </summary>
        [DispId(9)]
        object Controls { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(9)] [return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] [DispId(9)] set; }

        /// <summary>
        /// Write-only TChart reference at DispId 44, which also serves as a chart link besides
        /// ChartLink.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }

        /// <summary>
        /// DispId -501 is the standard COM DISPID_BACKCOLOR stock property, so containers that know
        /// stock properties treat this as the background color. The value is an OLE_COLOR uint.
        /// </summary>
        [DispId(-501)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint Color { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(-501)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(-501)] set; }

        /// <summary>
        /// DispId -514 is the standard DISPID_ENABLED stock property. ITChart's Enabled uses a
        /// custom DispId 8 instead.
        /// </summary>
        [DispId(-514)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(-514)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(-514)] set; }
    }

    public partial interface ITeePreviewPanel
    {
        /// <summary>
        /// Write-only int ChartLink at DispId 1.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// AllowResize is a bool at DispId 2. It starts a run of bool options at 2 to 5.
        /// </summary>
        [DispId(2)]
        bool AllowResize { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// AllowMove is a bool at DispId 3, marshaled as VARIANT_BOOL.
        /// </summary>
        [DispId(3)]
        bool AllowMove { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(3)] set; }

        /// <summary>
        /// AsBitmap is a bool at DispId 4 with get and set.
        /// </summary>
        [DispId(4)]
        bool AsBitmap { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(4)] set; }

        /// <summary>
        /// DragImage is a bool at DispId 5, the last of the 2 to 5 bool run.
        /// </summary>
        [DispId(5)]
        bool DragImage { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// ETeePreviewPanelOrientation crosses as its integer value. The managed side does not
        /// check the range.
        /// </summary>
        [DispId(6)]
        ETeePreviewPanelOrientation Orientation { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// PaperColor is DispId 7 here but 4 on ITeePreviewer, so the two cannot share dispatch
        /// code by number.
        /// </summary>
        [DispId(7)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint PaperColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(7)] set; }

        /// <summary>
        /// Another OLE_COLOR uint. The ComAliasName tags on the property, getter return and setter
        /// parameter only document the alias.
        /// </summary>
        [DispId(8)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ShadowColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(8)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(8)] set; }

        /// <summary>
        /// ShadowSize is a plain int with get and set. Its valid range is enforced by the control,
        /// not by this declaration.
        /// </summary>
        [DispId(9)]
        int ShadowSize { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(9)] set; }

        /// <summary>
        /// ShowImage is a bool at DispId 10.
        /// </summary>
        [DispId(10)]
        bool ShowImage { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(10)] set; }

        /// <summary>
        /// Title is a BSTR string property. It is named Title here, where ITeeEditor and
        /// ITeePreviewer use EditorTitle and PreviewTitle.
        /// </summary>
        [DispId(11)]
        string Title { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(11)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(11)] set; }

        /// <summary>
        /// Read-only ITeePanelsList pointer at DispId 13. DispIds 12, 14 and 16 are skipped in this
        /// interface.
        /// </summary>
        [DispId(13)]
        ITeePanelsList Panels { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(13)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Read-only IGradient pointer at DispId 15.
        /// </summary>
        [DispId(15)]
        IGradient Gradient { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(15)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Typed IPen despite the name Margins. It is the same pen type that ITChart.Frame returns.
        /// </summary>
        [DispId(17)]
        IPen Margins { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(17)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Write-only TChart reference at DispId 44.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial interface IChartGridNavigator
    {
        /// <summary>
        /// This interface links to a grid, not a chart. It has a write-only int GridLink at DispId
        /// 2, whose type matches the getter-only IChartGrid.GridLink.
        /// </summary>
        [DispId(2)]
        int GridLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Takes a ChartGrid object at DispId 4, not the 44 used by the Chart setters elsewhere.
        /// </summary>
        [DispId(4)]
        ChartGrid Grid { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(4)] set; }
    }

    public partial interface IChartPageNavigator
    {
        /// <summary>
        /// Write-only int ChartLink at DispId 1.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Write-only TChart reference at DispId 44. This interface has only these two ways to
        /// reach a chart.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial interface IChartEditorPanel
    {
        /// <summary>
        /// Write-only int ChartLink at DispId 1.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// EPanelBevel crosses as its integer value, with get and set at DispId 2.
        /// </summary>
        [DispId(2)]
        EPanelBevel BevelOuter { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Write-only TChart reference at DispId 44.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial interface ISeriesTextSource
    {
        /// <summary>
        /// Write-only int ChartLink at DispId 1. The next member jumps to DispId 9.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Active is a bool at DispId 9, marshaled as VARIANT_BOOL.
        /// </summary>
        [DispId(9)]
        bool Active { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(9)] set; }

        /// <summary>
        /// HeaderLines is a plain int. Any int, including negative values, passes through to the
        /// control unchecked.
        /// </summary>
        [DispId(10)]
        int HeaderLines { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(10)] set; }

        /// <summary>
        /// Read-only ISeriesTextFields pointer at DispId 11.
        /// </summary>
        [DispId(11)]
        ISeriesTextFields Fields { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(11)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// FieldSeparator is a BSTR string, so a separator of any length can be passed. How many
        /// characters are used is up to the control.
        /// </summary>
        [DispId(12)]
        string FieldSeparator { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(12)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(12)] set; }

        /// <summary>
        /// FileName is a BSTR string with get and set. A null string is sent as a null BSTR.
        /// </summary>
        [DispId(13)]
        string FileName { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(13)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(13)] set; }

        /// <summary>
        /// Typed object and marshaled as a VARIANT, so the compiler cannot check what the caller
        /// assigns. The control decides what it accepts.
        /// </summary>
        [DispId(14)]
        object Series { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(14)] [return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] [DispId(14)] set; }

        /// <summary>
        /// Write-only TChart reference at DispId 44.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial interface ITeeListBox
    {
        /// <summary>
        /// Write-only int ChartLink at DispId 1.
        /// </summary>
        [DispId(1)]
        int ChartLink { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// SelectedSeries is an int index with get and set. The control decides which values are
        /// valid.
        /// </summary>
        [DispId(3)]
        int SelectedSeries { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(3)] set; }

        /// <summary>
        /// ShowActive is a bool at DispId 4. It is the first of four Show switches at 4 to 7.
        /// </summary>
        [DispId(4)]
        bool ShowActive { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(4)] set; }

        /// <summary>
        /// ShowColor is a bool at DispId 5.
        /// </summary>
        [DispId(5)]
        bool ShowColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// ShowTitle is a bool at DispId 6.
        /// </summary>
        [DispId(6)]
        bool ShowTitle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// ShowIcon is a bool at DispId 7, the last Show switch.
        /// </summary>
        [DispId(7)]
        bool ShowIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(7)] set; }

        /// <summary>
        /// Write-only TChart reference at DispId 44.
        /// </summary>
        [DispId(44)]
        TChart Chart { [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }

        /// <summary>
        /// Stock background color (DISPID_BACKCOLOR, -501) as an OLE_COLOR uint, as on
        /// ITeeCommander.
        /// </summary>
        [DispId(-501)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint Color { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(-501)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(-501)] set; }
    }

    public partial class TChartClass
    {
        /// <summary>
        /// extern with MethodCodeType.Runtime and no body means the runtime, not managed code,
        /// supplies the accessor. This class member repeats ITChart.Aspect with DispId 1 and must
        /// keep that number.
        /// </summary>
        [DispId(1)]
        public virtual extern IAspect Aspect { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Axis. Type, getter-only shape and DispId 2 all match the interface
        /// declaration.
        /// </summary>
        [DispId(2)]
        public virtual extern IAxes Axis { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Runtime-supplied getter mirroring ITChart.Canvas at DispId 3.
        /// </summary>
        [DispId(3)]
        public virtual extern ICanvas Canvas { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(3)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Both accessors carry DispId 4, like the property itself, matching ITChart.ClipPoints.
        /// </summary>
        [DispId(4)]
        public virtual extern bool ClipPoints { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(4)] set; }

        /// <summary>
        /// short property mirroring ITChart.Cursor. Any type change must be made in both places.
        /// </summary>
        [DispId(5)]
        public virtual extern short Cursor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Mirrors ITChart.DragCursor, with the same 16-bit short type.
        /// </summary>
        [DispId(6)]
        public virtual extern short DragCursor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// Enum property mirroring ITChart.DragMode at DispId 7.
        /// </summary>
        [DispId(7)]
        public virtual extern EDragMode DragMode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(7)] set; }

        /// <summary>
        /// Mirrors ITChart.Enabled at custom DispId 8, not the stock -514.
        /// </summary>
        [DispId(8)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(8)] set; }

        /// <summary>
        /// Getter-only mirror of ITChart.Export.
        /// </summary>
        [DispId(9)]
        public virtual extern IExport Export { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(9)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Footer, returning ITitles at DispId 10.
        /// </summary>
        [DispId(10)]
        public virtual extern ITitles Footer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(10)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Frame, returning IPen at DispId 11.
        /// </summary>
        [DispId(11)]
        public virtual extern IPen Frame { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(11)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// int Height with runtime-supplied get and set, mirroring the interface at DispId 12.
        /// </summary>
        [DispId(12)]
        public virtual extern int Height { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(12)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(12)] set; }

        /// <summary>
        /// Getter-only mirror of ITChart.Import at DispId 13.
        /// </summary>
        [DispId(13)]
        public virtual extern IImport Import { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(13)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Left at DispId 14.
        /// </summary>
        [DispId(14)]
        public virtual extern int Left { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(14)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(14)] set; }

        /// <summary>
        /// Mirrors ITChart.Legend at DispId 15.
        /// </summary>
        [DispId(15)]
        public virtual extern ILegend Legend { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(15)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Page at DispId 16.
        /// </summary>
        [DispId(16)]
        public virtual extern IPage Page { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(16)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Panel at DispId 17.
        /// </summary>
        [DispId(17)]
        public virtual extern IPanel Panel { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(17)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Printer at DispId 18.
        /// </summary>
        [DispId(18)]
        public virtual extern IPrinter Printer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(18)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Scroll at DispId 19, the last before the indexed get_aSeries.
        /// </summary>
        [DispId(19)]
        public virtual extern IScroll Scroll { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(19)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Indexed property aSeries, written as get_/set_ methods sharing DispId 20 as ISeries does.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ISeries get_aSeries([In] int SeriesIndex);

        /// <summary>
        /// Mirrors ITChart.SeriesCount, read-only at DispId 21.
        /// </summary>
        [DispId(21)]
        public virtual extern int SeriesCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(21)] get; }

        /// <summary>
        /// Mirrors ITChart.Header at DispId 22.
        /// </summary>
        [DispId(22)]
        public virtual extern ITitles Header { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(22)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Top at DispId 23.
        /// </summary>
        [DispId(23)]
        public virtual extern int Top { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(23)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(23)] set; }

        /// <summary>
        /// Mirrors ITChart.Visible at DispId 24.
        /// </summary>
        [DispId(24)]
        public virtual extern bool Visible { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(24)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(24)] set; }

        /// <summary>
        /// Mirrors ITChart.Walls at DispId 25.
        /// </summary>
        [DispId(25)]
        public virtual extern IWalls Walls { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(25)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Width at DispId 26.
        /// </summary>
        [DispId(26)]
        public virtual extern int Width { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(26)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(26)] set; }

        /// <summary>
        /// Mirrors ITChart.Zoom at DispId 27.
        /// </summary>
        [DispId(27)]
        public virtual extern IZoom Zoom { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(27)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.TimerEnabled at DispId 43.
        /// </summary>
        [DispId(43)]
        public virtual extern bool TimerEnabled { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(43)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(43)] set; }

        /// <summary>
        /// Mirrors ITChart.TimerInterval at DispId 44. The number is unrelated to the Chart setters
        /// on the other component classes.
        /// </summary>
        [DispId(44)]
        public virtual extern int TimerInterval { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(44)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(44)] set; }

        /// <summary>
        /// Mirrors ITChart.AutoRepaint at DispId 45.
        /// </summary>
        [DispId(45)]
        public virtual extern bool AutoRepaint { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(45)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(45)] set; }

        /// <summary>
        /// Mirrors ITChart.Environment at DispId 47.
        /// </summary>
        [DispId(47)]
        public virtual extern IEnvironment Environment { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(47)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Getter-only int mirroring ITChart.ChartLink. It is the readable side of the ChartLink
        /// setters on the other classes.
        /// </summary>
        [DispId(48)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(48)] get; }

        /// <summary>
        /// Mirrors ITChart.MousePosition at DispId 49.
        /// </summary>
        [DispId(49)]
        public virtual extern ITeePoint2D MousePosition { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(49)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.Tools at DispId 51.
        /// </summary>
        [DispId(51)]
        public virtual extern IToolList Tools { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(51)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.SubHeader at DispId 52.
        /// </summary>
        [DispId(52)]
        public virtual extern ITitles SubHeader { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(52)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITChart.SubFooter at DispId 53, the last TChartClass member.
        /// </summary>
        [DispId(53)]
        public virtual extern ITitles SubFooter { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(53)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    public partial class ChartGridClass
    {
        /// <summary>
        /// Set-only int mirroring IChartGrid.ChartLink at DispId 1.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors IChartGrid.Col at DispId 2.
        /// </summary>
        [DispId(2)]
        public virtual extern int Col { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Mirrors IChartGrid.ColCount, getter only.
        /// </summary>
        [DispId(3)]
        public virtual extern int ColCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(3)] get; }

        /// <summary>
        /// Indexed property Colwidths, written as get_/set_ methods sharing DispId 4 as ISeries does.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern int get_Colwidths([In] int Index);

        /// <summary>
        /// Setter half of the Colwidths pair. It shares DispId 4 with get_Colwidths, matching the
        /// interface, and takes the index first and the value last.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern void set_Colwidths([In] int Index, [In] int Value);

        /// <summary>
        /// Mirrors IChartGrid.EditorMode at DispId 5.
        /// </summary>
        [DispId(5)]
        public virtual extern bool EditorMode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Mirrors IChartGrid.GridHeight, read-only.
        /// </summary>
        [DispId(6)]
        public virtual extern int GridHeight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(6)] get; }

        /// <summary>
        /// Mirrors IChartGrid.GridWidth, read-only.
        /// </summary>
        [DispId(7)]
        public virtual extern int GridWidth { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(7)] get; }

        /// <summary>
        /// Mirrors IChartGrid.LeftCol at DispId 8.
        /// </summary>
        [DispId(8)]
        public virtual extern int LeftCol { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(8)] set; }

        /// <summary>
        /// Getter-only int mirroring IChartGrid.GridLink. Its type matches
        /// ChartGridNavigatorClass.GridLink's setter.
        /// </summary>
        [DispId(9)]
        public virtual extern int GridLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(9)] get; }

        /// <summary>
        /// Mirrors IChartGrid.ShowLabels at DispId 11.
        /// </summary>
        [DispId(11)]
        public virtual extern bool ShowLabels { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(11)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(11)] set; }

        /// <summary>
        /// Mirrors IChartGrid.ShowColors at DispId 12.
        /// </summary>
        [DispId(12)]
        public virtual extern bool ShowColors { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(12)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(12)] set; }

        /// <summary>
        /// Mirrors IChartGrid.ShowFields at DispId 13.
        /// </summary>
        [DispId(13)]
        public virtual extern bool ShowFields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(13)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(13)] set; }

        /// <summary>
        /// Set-only TChart reference mirroring IChartGrid.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial class TeeEditorClass
    {
        /// <summary>
        /// Set-only int mirroring ITeeEditor.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// BSTR string mirroring ITeeEditor.EditorTitle. The BStr marshaling is declared on both
        /// the getter return and the setter parameter.
        /// </summary>
        [DispId(2)]
        public virtual extern string EditorTitle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(2)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(2)] set; }

        /// <summary>
        /// Mirrors ITeeEditor.DefaultPage at DispId 3.
        /// </summary>
        [DispId(3)]
        public virtual extern ETeeEditorPage DefaultPage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(3)] set; }

        /// <summary>
        /// Mirrors ITeeEditor.AutoRepaint at DispId 5, not TChartClass's 45.
        /// </summary>
        [DispId(5)]
        public virtual extern bool AutoRepaint { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Mirrors ITeeEditor.ShowPages at DispId 6.
        /// </summary>
        [DispId(6)]
        public virtual extern ITeeEditorShowPages ShowPages { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(6)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITeeEditor.Options at DispId 7.
        /// </summary>
        [DispId(7)]
        public virtual extern ITeeEditorOptions Options { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(7)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Getter-only int mirroring ITeeEditor.EditorLink. Its type matches
        /// TeeCommanderClass.EditorLink's setter.
        /// </summary>
        [DispId(8)]
        public virtual extern int EditorLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(8)] get; }

        /// <summary>
        /// Mirrors ITeeEditor.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial class TeePreviewerClass
    {
        /// <summary>
        /// Set-only int mirroring ITeePreviewer.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors ITeePreviewer.PreviewTitle as a BSTR string.
        /// </summary>
        [DispId(2)]
        public virtual extern string PreviewTitle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(2)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(2)] set; }

        /// <summary>
        /// OLE_COLOR uint mirroring ITeePreviewer.PaperColor at DispId 4.
        /// </summary>
        [DispId(4)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint PaperColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(4)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(4)] set; }

        /// <summary>
        /// Getter-only int mirroring ITeePreviewer.PreviewerLink. Its type matches
        /// TeeCommanderClass.PreviewerLink's setter.
        /// </summary>
        [DispId(5)]
        public virtual extern int PreviewerLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(5)] get; }

        /// <summary>
        /// Mirrors ITeePreviewer.Maximized at DispId 6.
        /// </summary>
        [DispId(6)]
        public virtual extern bool Maximized { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// Mirrors ITeePreviewer.Options, typed ITeePreviewerOptions.
        /// </summary>
        [DispId(7)]
        public virtual extern ITeePreviewerOptions Options { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(7)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITeePreviewer.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial class TeeCommanderClass
    {
        /// <summary>
        /// Set-only int mirroring ITeeCommander.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors ITeeCommander.LabelValues at DispId 2.
        /// </summary>
        [DispId(2)]
        public virtual extern bool LabelValues { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Set-only TeeEditor reference mirroring ITeeCommander.Editor at DispId 3.
        /// </summary>
        [DispId(3)]
        public virtual extern TeeEditor Editor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(3)] set; }

        /// <summary>
        /// Set-only TeePreviewer reference mirroring ITeeCommander.Previewer at DispId 4.
        /// </summary>
        [DispId(4)]
        public virtual extern TeePreviewer Previewer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(4)] set; }

        /// <summary>
        /// Set-only int mirroring ITeeCommander.EditorLink at DispId 5.
        /// </summary>
        [DispId(5)]
        public virtual extern int EditorLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Set-only int mirroring ITeeCommander.PreviewerLink at DispId 6.
        /// </summary>
        [DispId(6)]
        public virtual extern int PreviewerLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// Mirrors ITeeCommander.Vertical at DispId 7.
        /// </summary>
        [DispId(7)]
        public virtual extern bool Vertical { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(7)] set; }

        /// <summary>
        /// VARIANT-marshaled object mirroring ITeeCommander.Buttons at DispId 8.
        /// </summary>
        [DispId(8)]
        public virtual extern object Buttons { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(8)] [return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] [DispId(8)] set; }

        /// <summary>
        /// VARIANT-marshaled object mirroring ITeeCommander.Controls at DispId 9.
        /// </summary>
        [DispId(9)]
        public virtual extern object Controls { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(9)] [return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] [DispId(9)] set; }

        /// <summary>
        /// Mirrors ITeeCommander.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }

        /// <summary>
        /// Stock back color at -501 mirroring ITeeCommander.Color. Keep the negative stock number,
        /// not a custom one.
        /// </summary>
        [DispId(-501)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint Color { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(-501)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(-501)] set; }

        /// <summary>
        /// Stock Enabled at -514 mirroring ITeeCommander.Enabled.
        /// </summary>
        [DispId(-514)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(-514)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(-514)] set; }
    }

    public partial class TeePreviewPanelClass
    {
        /// <summary>
        /// Set-only int mirroring ITeePreviewPanel.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.AllowResize at DispId 2.
        /// </summary>
        [DispId(2)]
        public virtual extern bool AllowResize { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.AllowMove at DispId 3.
        /// </summary>
        [DispId(3)]
        public virtual extern bool AllowMove { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(3)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.AsBitmap at DispId 4.
        /// </summary>
        [DispId(4)]
        public virtual extern bool AsBitmap { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(4)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.DragImage at DispId 5.
        /// </summary>
        [DispId(5)]
        public virtual extern bool DragImage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.Orientation at DispId 6.
        /// </summary>
        [DispId(6)]
        public virtual extern ETeePreviewPanelOrientation Orientation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// OLE_COLOR uint mirroring ITeePreviewPanel.PaperColor at DispId 7.
        /// </summary>
        [DispId(7)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint PaperColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(7)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(7)] set; }

        /// <summary>
        /// OLE_COLOR uint mirroring ITeePreviewPanel.ShadowColor at DispId 8.
        /// </summary>
        [DispId(8)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint ShadowColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(8)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(8)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.ShadowSize at DispId 9.
        /// </summary>
        [DispId(9)]
        public virtual extern int ShadowSize { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(9)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.ShowImage at DispId 10.
        /// </summary>
        [DispId(10)]
        public virtual extern bool ShowImage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(10)] set; }

        /// <summary>
        /// BSTR string mirroring ITeePreviewPanel.Title at DispId 11.
        /// </summary>
        [DispId(11)]
        public virtual extern string Title { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(11)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(11)] set; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.Panels at DispId 13.
        /// </summary>
        [DispId(13)]
        public virtual extern ITeePanelsList Panels { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(13)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.Gradient at DispId 15.
        /// </summary>
        [DispId(15)]
        public virtual extern IGradient Gradient { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(15)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// IPen-typed Margins mirroring the interface at DispId 17.
        /// </summary>
        [DispId(17)]
        public virtual extern IPen Margins { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(17)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Mirrors ITeePreviewPanel.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial class ChartGridNavigatorClass
    {
        /// <summary>
        /// Set-only int mirroring IChartGridNavigator.GridLink at DispId 2.
        /// </summary>
        [DispId(2)]
        public virtual extern int GridLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Set-only ChartGrid reference mirroring IChartGridNavigator.Grid at DispId 4.
        /// </summary>
        [DispId(4)]
        public virtual extern ChartGrid Grid { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(4)] set; }
    }

    public partial class ChartPageNavigatorClass
    {
        /// <summary>
        /// Set-only int mirroring IChartPageNavigator.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors IChartPageNavigator.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial class ChartEditorPanelClass
    {
        /// <summary>
        /// Set-only int mirroring IChartEditorPanel.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors IChartEditorPanel.BevelOuter at DispId 2.
        /// </summary>
        [DispId(2)]
        public virtual extern EPanelBevel BevelOuter { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(2)] set; }

        /// <summary>
        /// Mirrors IChartEditorPanel.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial class SeriesTextSourceClass
    {
        /// <summary>
        /// Set-only int mirroring ISeriesTextSource.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors ISeriesTextSource.Active at DispId 9.
        /// </summary>
        [DispId(9)]
        public virtual extern bool Active { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(9)] set; }

        /// <summary>
        /// Mirrors ISeriesTextSource.HeaderLines at DispId 10.
        /// </summary>
        [DispId(10)]
        public virtual extern int HeaderLines { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(10)] set; }

        /// <summary>
        /// Mirrors ISeriesTextSource.Fields at DispId 11.
        /// </summary>
        [DispId(11)]
        public virtual extern ISeriesTextFields Fields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(11)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// BSTR string mirroring ISeriesTextSource.FieldSeparator.
        /// </summary>
        [DispId(12)]
        public virtual extern string FieldSeparator { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(12)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(12)] set; }

        /// <summary>
        /// BSTR string mirroring ISeriesTextSource.FileName.
        /// </summary>
        [DispId(13)]
        public virtual extern string FileName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(13)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(13)] set; }

        /// <summary>
        /// VARIANT-marshaled object mirroring ISeriesTextSource.Series at DispId 14.
        /// </summary>
        [DispId(14)]
        public virtual extern object Series { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(14)] [return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] [DispId(14)] set; }

        /// <summary>
        /// Mirrors ISeriesTextSource.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }
    }

    public partial class TeeListBoxClass
    {
        /// <summary>
        /// Set-only int mirroring ITeeListBox.ChartLink.
        /// </summary>
        [DispId(1)]
        public virtual extern int ChartLink { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Mirrors ITeeListBox.SelectedSeries at DispId 3.
        /// </summary>
        [DispId(3)]
        public virtual extern int SelectedSeries { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(3)] set; }

        /// <summary>
        /// Mirrors ITeeListBox.ShowActive at DispId 4.
        /// </summary>
        [DispId(4)]
        public virtual extern bool ShowActive { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(4)] set; }

        /// <summary>
        /// Mirrors ITeeListBox.ShowColor at DispId 5.
        /// </summary>
        [DispId(5)]
        public virtual extern bool ShowColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(5)] set; }

        /// <summary>
        /// Mirrors ITeeListBox.ShowTitle at DispId 6.
        /// </summary>
        [DispId(6)]
        public virtual extern bool ShowTitle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(6)] set; }

        /// <summary>
        /// Mirrors ITeeListBox.ShowIcon at DispId 7.
        /// </summary>
        [DispId(7)]
        public virtual extern bool ShowIcon { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [DispId(7)] set; }

        /// <summary>
        /// Mirrors ITeeListBox.Chart at DispId 44.
        /// </summary>
        [DispId(44)]
        public virtual extern TChart Chart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] [DispId(44)] set; }

        /// <summary>
        /// Stock back color at -501 mirroring ITeeListBox.Color. It is the last member in the file
        /// and carries the same OLE_COLOR alias tags as the interface.
        /// </summary>
        [DispId(-501)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint Color { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(-501)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(-501)] set; }
    }
}
