/*
 * Declares three COM interop interfaces for 3D chart series, chained so that the grid interface
 * extends the palette interface, which extends the base series interface. The runtime builds a
 * ComImport interface's vtable only from the members it declares itself, so each derived interface
 * repeats every inherited member, with the same DispId and in the same order, before its own.
 * Reordering, dropping or inserting a member shifts the slots that later early-bound calls use.
 * TypeLibType 4160 combines the dual and dispatchable flags, so calls can go through either the
 * vtable or IDispatch.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Grid-level contract: the first block mirrors the palette interface slot for slot, and its
    /// own members begin at NumXValues.
    /// </summary>
    [Guid("B6C10503-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4160)]
    [ComImport]
    public interface ICustom3DGridSeries : ICustom3DPaletteSeries {
        /// <summary>
        /// The label crosses as a BSTR and the colour as an OLE_COLOR packed in a uint; the int
        /// result comes straight back from the COM object.
        /// </summary>
        [DispId(14)] int AddXYZ([In] double AX, [In] double AY, [In] double AZ, [In, MarshalAs(UnmanagedType.BStr)] string AXLabel, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
        [DispId(1)] double MaxZValue();
        [DispId(2)] double MinZValue();

        [DispId(9)] int TimesZOrder { get; set; }
        [DispId(13)] IValueList ZValues { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// IndexerName publishes the indexer as ZValue to other .NET languages, while C# callers
        /// still write series[i]; both accessors map to DispId 5.
        /// </summary>
        [IndexerName("ZValue")] [DispId(5)] double this[[In] int Index]
        { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(131)] IBrush Brush { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(134)] IPen Pen { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Each object argument is marshaled as a VARIANT, so the three arrays cross as variants
        /// rather than typed .NET arrays.
        /// </summary>
        [DispId(135)] void AddArrayXYZ([In, MarshalAs(UnmanagedType.Struct)] object XArray, [In, MarshalAs(UnmanagedType.Struct)] object YArray, [In, MarshalAs(UnmanagedType.Struct)] object ZArray);
        [DispId(17)]
        int AddPalette([In] double Value, [In, ComAliasName("stdole.OLE_COLOR")] uint Color);
        /// <summary>
        /// StartColor, MidColor and EndColor are OLE_COLOR values carried in a uint, so they are
        /// not ARGB System.Drawing colours.
        /// </summary>
        [DispId(10)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint StartColor {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(4)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint EndColor {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(8)]
        int PaletteSteps { get; set; }
        [DispId(12)]
        bool UsePalette { get; set; }
        [DispId(11)]
        bool UseColorRange { get; set; }
        [DispId(18)]
        void ClearPalette();
        [DispId(19)]
        void CreateDefaultPalette([In] int NumSteps);
        [DispId(16)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint GetSurfacePaletteColor([In] double Y);
        [DispId(33)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MidColor {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(34)]
        void CreateRangePalette();
        [DispId(35)]
        EPaletteStyle PaletteStyle { get; set; }
        /// <summary>
        /// Grid-specific slots follow; they exist only on this interface, so a palette-only
        /// reference cannot reach them.
        /// </summary>
        [DispId(6)]
        int NumXValues { get; set; }
        [DispId(7)]
        int NumZValues { get; set; }
        /// <summary>
        /// X and Z are integer grid positions passed through unchanged, not coordinate values.
        /// </summary>
        [DispId(15)]
        double GetXZValue([In] int X, [In] int Z);
        [DispId(313)]
        bool IrregularGrid { get; set; }
    }

    /// <summary>
    /// Palette-level interface: its first ten members mirror the base interface in order, and its
    /// palette members start at AddPalette.
    /// </summary>
    [Guid("B6C10502-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4160)]
    [ComImport]
    public interface ICustom3DPaletteSeries : ICustom3DSeries {
        [DispId(14)] int AddXYZ([In] double AX, [In] double AY, [In] double AZ, [In, MarshalAs(UnmanagedType.BStr)] string AXLabel, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
        [DispId(1)] double MaxZValue();
        [DispId(2)] double MinZValue();

        [DispId(9)] int TimesZOrder { get; set; }
        [DispId(13)] IValueList ZValues { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [IndexerName("ZValue")] [DispId(5)] double this[[In] int Index]
        { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(131)] IBrush Brush { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(134)] IPen Pen { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(135)] void AddArrayXYZ([In, MarshalAs(UnmanagedType.Struct)] object XArray, [In, MarshalAs(UnmanagedType.Struct)] object YArray, [In, MarshalAs(UnmanagedType.Struct)] object ZArray);
        /// <summary>
        /// Pairs a value with a colour as one palette entry; the int it returns comes from the COM
        /// object unchanged.
        /// </summary>
        [DispId(17)]
        int AddPalette([In] double Value, [In, ComAliasName("stdole.OLE_COLOR")] uint Color);
        [DispId(10)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint StartColor {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(4)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint EndColor {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(8)]
        int PaletteSteps { get; set; }
        [DispId(12)]
        bool UsePalette { get; set; }
        [DispId(11)]
        bool UseColorRange { get; set; }
        [DispId(18)]
        void ClearPalette();
        [DispId(19)]
        void CreateDefaultPalette([In] int NumSteps);
        /// <summary>
        /// Takes a double Y and returns an OLE_COLOR chosen by the COM object.
        /// </summary>
        [DispId(16)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint GetSurfacePaletteColor([In] double Y);
        [DispId(33)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MidColor {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(34)]
        void CreateRangePalette();
        [DispId(35)]
        EPaletteStyle PaletteStyle { get; set; }
    }

    /// <summary>
    /// Root of the chain: these ten members are repeated, in this order and with these DispIds, at
    /// the top of both derived interfaces.
    /// </summary>
    [Guid("B6C104DE-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4160)]
    [ComImport]
    public interface ICustom3DSeries {
        [DispId(14)] int AddXYZ([In] double AX, [In] double AY, [In] double AZ, [In, MarshalAs(UnmanagedType.BStr)] string AXLabel, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
        [DispId(1)] double MaxZValue();
        [DispId(2)] double MinZValue();
        [DispId(9)] int TimesZOrder { get; set; }
        [DispId(13)] IValueList ZValues { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(5)][IndexerName("ZValue")] double this[[In] int Index]
        { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(131)] IBrush Brush { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(134)] IPen Pen { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Last slot of the base layout; in each derived interface, the first member it adds comes
        /// directly after its copy of this one.
        /// </summary>
        [DispId(135)] void AddArrayXYZ([In, MarshalAs(UnmanagedType.Struct)] object XArray, [In, MarshalAs(UnmanagedType.Struct)] object YArray, [In, MarshalAs(UnmanagedType.Struct)] object ZArray);
    }
}
