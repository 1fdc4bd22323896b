/*
 * Declares managed views of five COM dual interfaces, so .NET code can drive a native charting
 * component through runtime callable wrappers. No member has a body: ComImport together with
 * InternalCall makes the runtime route each call into the COM object, either through its vtable or
 * through IDispatch using the DispId. Objects pass between the interfaces as interface pointers. A
 * map series hands out a polygon list through Shapes, the list hands out polygons by index, and
 * each polygon exposes its own brush, pen and gradient objects.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface ID the runtime asks for through QueryInterface when a COM object
    /// is cast to IMarks, so it must match the native type library exactly. FDual allows early
    /// binding through the vtable or late binding through IDispatch. On the vtable path, slots
    /// follow declaration order, and managed inheritance from ITeeCustomShape adds none of the base
    /// members to this vtable. Members here must therefore not be reordered, inserted or removed.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), Guid("B6C104AE-FB89-11D4-93C9-006008A7EED4")]
    public interface IMarks : ITeeCustomShape
    {
        /// <summary>
        /// An OLE_COLOR travels as a plain 32-bit unsigned integer; ComAliasName only records the
        /// type library alias and changes no marshaling. The property and both accessors carry the
        /// same DispId because get and set of one property share one dispatch member.
        /// </summary>
        [DispId(0x6c)]
        uint Color { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6c)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6c)] set; }
        [DispId(0x68)]
        TeeChart.ITeeFont Font { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68)] get; }
        [DispId(0x65)]
        TeeChart.IGradient Gradient { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x65)] get; }
        [DispId(0x3f4)]
        int ShadowSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3f4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3f4)] set; }
        [DispId(0x66)]
        uint ShadowColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x66)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x66)] set; }
        [DispId(0x3f5)]
        bool Transparent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3f5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3f5)] set; }
        [DispId(0x67)]
        TeeChart.EChartObjectShapeStyle ShapeStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x67)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x67)] set; }
        [DispId(0x7e)]
        int Transparency { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7e)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7e)] set; }
        /// <summary>
        /// Unlike the object-valued properties in this interface, ShapeBounds has no
        /// MarshalAs(Interface) on its return and no setter.
        /// </summary>
        [DispId(0x85)]
        TeeChart.TeeRect ShapeBounds { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x85)] get; }
        [DispId(0x139)]
        TeeChart.EPanelBevel Bevel { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x139)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x139)] set; }
        [DispId(0x13a)]
        int BevelWidth { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13a)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13a)] set; }
        /// <summary>
        /// Arrow, and Frame below, are get-only pen objects. To change them, callers set members of
        /// the returned pen rather than assigning a new one.
        /// </summary>
        [DispId(3)]
        TeeChart.IPen Arrow { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [DispId(4)]
        int ArrowLength { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] set; }
        [DispId(5)]
        uint BackColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] set; }
        [DispId(6)]
        bool Clip { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] set; }
        [DispId(8)]
        TeeChart.IPen Frame { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; }
        [DispId(2)]
        TeeChart.EMarkStyle Style { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] set; }
        [DispId(1)]
        bool Visible { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] set; }
        /// <summary>
        /// Positions is also get-only, so mark positions are reached through the returned object,
        /// not replaced as a whole.
        /// </summary>
        [DispId(10)]
        TeeChart.ISeriesMarksPositions Positions { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; }
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall)]
        int Clicked(int X, int Y);
        [DispId(0x70)]
        int ZPosition { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x70)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x70)] set; }
        [DispId(7)]
        int Angle { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] set; }
        [DispId(9)]
        int DrawEvery { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] set; }
        [DispId(13)]
        bool Multiline { [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] set; }
        /// <summary>
        /// Takes no arguments and returns nothing, so any failure from the native object reaches
        /// the caller only as an exception raised from a failed HRESULT.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall)]
        void ResetPositions();
    }

    /// <summary>
    /// This interface has no count member, so callers cannot find the valid range for the Polygon
    /// indexer from it alone. An index the native object rejects comes back as a failure HRESULT,
    /// which the runtime raises as an exception.
    /// </summary>
    [Guid("AC690AD9-0730-11D5-93E3-006008A7EED4"), ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IMapPolygonList
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        int Add();
        /// <summary>
        /// IndexerName renames the compiled property from the default Item to Polygon, which is the
        /// name reflection and late-bound callers see; C# callers still write list[i]. The indexer
        /// is get-only and returns a wrapper around the native polygon.
        /// </summary>
        [IndexerName("Polygon"), DispId(2)]
        TeeChart.IMapPolygon this[int Index] { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; }
    }

    [Guid("AC690ADB-0730-11D5-93E3-006008A7EED4"), ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IMapPolygon
    {
        [DispId(1)]
        TeeChart.IBrush Brush { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; }
        [DispId(2)]
        uint Color { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] set; }
        [DispId(3)]
        TeeChart.IGradient Gradient { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [DispId(5)]
        bool ParentBrush { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] set; }
        [DispId(6)]
        bool ParentPen { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] set; }
        [DispId(7)]
        TeeChart.IPen Pen { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; }
        /// <summary>
        /// Text is marshaled as a BSTR: a managed string is copied into a COM-allocated string on
        /// set, and the returned BSTR is converted back into a managed string on get.
        /// </summary>
        [DispId(8)]
        string Text { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] set; }
        [DispId(9)]
        double Z { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] set; }
        /// <summary>
        /// DispIds here do not follow declaration order: AddXY carries DispId 4 yet comes after Z
        /// with DispId 9. Late binding goes by DispId and the vtable goes by position, so the two
        /// numberings are independent. Changing either one breaks callers that use it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        int AddXY(double X, double Y);
    }

    /// <summary>
    /// Period2 is declared as a double and Period3 as an int, and the COM signature fixes both
    /// types. Assigning 14.5 to Period2 compiles, while assigning 14.5 to Period3 does not compile
    /// without a cast.
    /// </summary>
    [Guid("B86AE373-50DC-4AE9-8872-8E3F9FC21A4E"), ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IMACDFunction
    {
        [DispId(1)]
        double Period2 { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] set; }
        /// <summary>
        /// MACDExp and Histogram are get-only ISeries objects; callers configure them through the
        /// returned series, not by assigning one.
        /// </summary>
        [DispId(2)]
        TeeChart.ISeries MACDExp { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; }
        [DispId(3)]
        TeeChart.ISeries Histogram { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [DispId(4)]
        int Period3 { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] set; }
    }

    /// <summary>
    /// Managed inheritance from ICustom3DPaletteSeries does not place the base members in this
    /// interface's vtable. Every member this COM interface exposes must therefore appear below, in
    /// slot order. A cast to the base interface still goes through QueryInterface with that
    /// interface's own Guid.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), Guid("33A0CF4E-AE1F-43DB-A3CF-B7F9905085C8"), ComImport]
    public interface IMapSeries : ICustom3DPaletteSeries
    {
        /// <summary>
        /// The label is passed as a BSTR. The last parameter is named Value but is tagged as an
        /// OLE_COLOR, so it crosses as a 32-bit unsigned integer. The int result comes straight
        /// from the native call.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall)]
        int AddXYZ(double AX, double AY, double AZ, [MarshalAs(UnmanagedType.BStr)] string AXLabel, [ComAliasName("stdole.OLE_COLOR")] uint Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        double MaxZValue();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        double MinZValue();
        [DispId(9)]
        int TimesZOrder { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] set; }
        [DispId(13)]
        TeeChart.IValueList ZValues { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] get; }
        /// <summary>
        /// This indexer is named ZValue and has a setter, so series[i] = 3.5 writes through DispId
        /// 5 into the native object. ZValues, by contrast, is get-only and returns a value list
        /// object.
        /// </summary>
        [DispId(5), IndexerName("ZValue")]
        double this[int Index] { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] set; }
        [DispId(0x83)]
        TeeChart.IBrush Brush { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x83)] get; }
        [DispId(0x86)]
        TeeChart.IPen Pen { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x86)] get; }
        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT. A managed double[]
        /// arrives as a SAFEARRAY of doubles inside that VARIANT, and a null argument becomes an
        /// empty VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x87)]
        void AddArrayXYZ([MarshalAs(UnmanagedType.Struct)] object XArray, [MarshalAs(UnmanagedType.Struct)] object YArray, [MarshalAs(UnmanagedType.Struct)] object ZArray);
        /// <summary>
        /// Value crosses as a double and Color as a 32-bit OLE_COLOR; the int result is whatever
        /// the native call returns.
        /// </summary>
        [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall)]
        int AddPalette(double Value, [ComAliasName("stdole.OLE_COLOR")] uint Color);
        [DispId(10)]
        uint StartColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] set; }
        [DispId(4)]
        uint EndColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] set; }
        [DispId(8)]
        int PaletteSteps { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] set; }
        [DispId(12)]
        bool UsePalette { [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] set; }
        [DispId(11)]
        bool UseColorRange { [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12)]
        void ClearPalette();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13)]
        void CreateDefaultPalette(int NumSteps);
        /// <summary>
        /// The return attribute sits in its own list ahead of DispId. It tags the uint result as
        /// OLE_COLOR for the type library and leaves the 32-bit value unchanged.
        /// </summary>
        [return: ComAliasName("stdole.OLE_COLOR")]
        [DispId(0x10), MethodImpl(MethodImplOptions.InternalCall)]
        uint GetSurfacePaletteColor(double Y);
        [DispId(0x21)]
        uint MidColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x21)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x21)] set; }
        [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall)]
        void CreateRangePalette();
        [DispId(0x23)]
        TeeChart.EPaletteStyle PaletteStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x23)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x23)] set; }
        /// <summary>
        /// Shapes is the entry point into the polygon objects: its list's Add and Polygon indexer
        /// lead to IMapPolygon instances. Shapes is get-only, so the list itself cannot be replaced
        /// from managed code.
        /// </summary>
        [DispId(3)]
        TeeChart.IMapPolygonList Shapes { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
    }
}
