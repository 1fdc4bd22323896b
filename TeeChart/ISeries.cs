/*
 * Declares the managed view of a COM series object so the runtime can call it with no C#
 * implementation behind it. Each member is routed to the COM object either by vtable slot, which
 * follows declaration order, or by the number in its DispId attribute. The marshaling attributes
 * decide how each value crosses the boundary: strings as BSTR, colors as 32-bit OLE_COLOR values,
 * object-typed data as VARIANT, and sub-objects as interface pointers. Indexed values that C#
 * cannot express as named indexers appear as get_/set_ method pairs that share one dispatch
 * identifier.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// ComImport means instances come from COM, never from a constructor here. Casting a COM object
    /// to this interface makes the runtime call QueryInterface with the Guid below, so that Guid
    /// must match the interface identifier in the type library or the cast fails.
    /// </summary>
    [ComImport()]
    [TypeLibType(4160)]
    [Guid("B6C104AC-FB89-11D4-93C9-006008A7EED4")]
    public interface ISeries
    {
        /// <summary>
        /// The DispId is repeated on each accessor so the getter and setter map to the same
        /// dispatch member. In COM interop a bool is marshaled by default as VARIANT_BOOL, where
        /// true is -1 and false is 0, and it is converted back to a managed bool on return.
        /// </summary>
        [DispId(1)]
        bool Active { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(1)] set; }

        /// <summary>
        /// Each as-prefixed getter is a separate call into COM. The returned interface pointer is
        /// wrapped in a runtime callable wrapper, and a null pointer comes back as null.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IAreaSeries asArea { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IArrowSeries asArrow { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(3)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IBarSeries asBar { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IBubbleSeries asBubble { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(5)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ICandleSeries asCandle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(6)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Dispatch identifiers 7 and 8 are skipped here because those members are declared near
        /// the end. Don't move them into numeric order: vtable slots follow declaration position,
        /// not DispId, so reordering would route calls to the wrong COM method.
        /// </summary>
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IErrorBarSeries asErrorBar { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(9)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFastLineSeries asFastLine { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(10)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(11)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGanttSeries asGantt { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(11)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(12)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IHorizBarSeries asHorizBar { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(12)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(13)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ILineSeries asLine { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(13)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPieSeries asPie { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(14)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPointSeries asPoint { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(15)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPolarSeries asPolar { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(16)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(17)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IShapeSeries asShape { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(17)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(18)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISurfaceSeries asSurface { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(18)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(19)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IVolumeSeries asVolume { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(19)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// The ComAliasName marks the value as an OLE_COLOR, a 32-bit value whose low three bytes
        /// hold red, green and blue from the least significant byte upward. For example, pure blue
        /// is 0x00FF0000 and pure red is 0x000000FF.
        /// </summary>
        [DispId(20)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint Color { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(20)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(20)] set; }

        [DispId(21)]
        bool ColorEachPoint { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(21)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(21)] set; }

        /// <summary>
        /// This property has only a getter, so managed code cannot assign it.
        /// </summary>
        [DispId(22)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(22)] get; }

        /// <summary>
        /// Declared as short, so the value crosses as a 16-bit signed integer, and anything outside
        /// -32768 to 32767 cannot be passed.
        /// </summary>
        [DispId(23)]
        short Cursor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(23)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(23)] set; }

        /// <summary>
        /// MarshalAs(Struct) makes the value a VARIANT, with its type chosen from the managed
        /// object's runtime type. For example, a string becomes a BSTR, an int becomes a 4-byte
        /// integer, a COM object becomes an interface pointer, and null becomes an empty VARIANT.
        /// </summary>
        [DispId(24)]
        object DataSource { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] [DispId(24)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] [DispId(24)] set; }

        [DispId(25)]
        int FirstValueIndex { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(25)] get; }

        [DispId(26)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITeeFunction FunctionType { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(26)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// The enum crosses the boundary as its underlying integer value, so values outside the
        /// enum's named members are still passed through.
        /// </summary>
        [DispId(27)]
        EHorizontalAxis HorizontalAxis { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(27)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(27)] set; }

        /// <summary>
        /// Strings here and in the other BStr members are copied into a newly allocated BSTR for
        /// the call. A null managed string is passed as a null BSTR.
        /// </summary>
        [DispId(28)]
        string LabelsSource { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(28)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(28)] set; }

        [DispId(29)]
        int LastValueIndex { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(29)] get; }

        [DispId(30)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMarks Marks { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(30)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(31)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(31)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(31)] set; }

        [DispId(33)]
        string PercentFormat { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(33)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(33)] set; }

        /// <summary>
        /// IndexerName makes the CLR accessor names get_PointColor and set_PointColor, matching the
        /// type library's indexed PointColor property. C# callers still use plain indexer syntax,
        /// for example series[3] = 0x000000FF to give item 3 a red OLE_COLOR.
        /// </summary>
        [DispId(34)]
        [IndexerName("PointColor")]
        [ComAliasName("stdole.OLE_COLOR")]
        uint this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] [DispId(34)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [DispId(34)] set; }

        /// <summary>
        /// C# cannot declare a second, named indexed property, so the PointLabel getter is exposed
        /// as an ordinary method. SpecialName keeps it recognized as a property accessor by tools
        /// and by languages that support indexed properties.
        /// </summary>
        [DispId(35)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        string get_PointLabel([In] int Index);

        /// <summary>
        /// This method shares dispatch identifier 35 with get_PointLabel. For late-bound calls the
        /// COM side tells the two apart by invocation kind, property get versus property put, and
        /// the value comes after the index, following the COM convention for property puts.
        /// </summary>
        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_PointLabel([In] int Index, [In] [MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Together with set_PointValue below, this forms the PointValue indexed property under
        /// dispatch identifier 36. Values cross as 8-byte doubles with no conversion.
        /// </summary>
        [DispId(36)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        double get_PointValue([In] int Index);

        [DispId(36)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_PointValue([In] int Index, [In] double Value);

        [DispId(37)]
        ESeriesClass SeriesType { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(37)] get; }

        [DispId(38)]
        bool ShowInLegend { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(38)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(38)] set; }

        [DispId(39)]
        string Title { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(39)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(39)] set; }

        [DispId(40)]
        string ValueFormat { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(40)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] [DispId(40)] set; }

        /// <summary>
        /// Only a getter is declared for this indexed property, so mark text cannot be assigned
        /// through this interface.
        /// </summary>
        [DispId(41)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        string get_ValueMarkText([In] int ValueIndex);

        [DispId(42)]
        EVerticalAxis VerticalAxis { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(42)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(42)] set; }

        /// <summary>
        /// XValues and YValues come back as the same interface type, so code that reads one can be
        /// written once and handed either list.
        /// </summary>
        [DispId(43)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IValueList XValues { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(43)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(44)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IValueList YValues { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(44)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(45)]
        int ZOrder { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(45)] get; }

        /// <summary>
        /// The third parameter, despite its name, is an OLE_COLOR like the Color property. It is a
        /// uint, so passing a signed int color needs an explicit cast.
        /// </summary>
        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add([In] double AValue, [In] [MarshalAs(UnmanagedType.BStr)] string ALabel, [In] [ComAliasName("stdole.OLE_COLOR")] uint Value);

        [DispId(47)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddNull([In] [MarshalAs(UnmanagedType.BStr)] string SomeLabel);

        /// <summary>
        /// ALabel carries an empty-string default in metadata. Because the color parameter after it
        /// has no default, C# callers can leave out the label only by naming the color argument, as
        /// in AddXY(1.0, 2.0, Value: 0).
        /// </summary>
        [DispId(48)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddXY([In] double AX, [In] double AY, [In] [MarshalAs(UnmanagedType.BStr)] [Optional] [DefaultParameterValue("")] string ALabel, [In] [ComAliasName("stdole.OLE_COLOR")] uint Value);

        /// <summary>
        /// COM interfaces cannot overload, so the int-index and double-value forms of each
        /// calculation get distinct names. This also keeps managed overload resolution from ever
        /// picking the wrong one.
        /// </summary>
        [DispId(49)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CalcXPos([In] int SomeValueIndex);

        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CalcXPosValue([In] double SomeValue);

        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CalcXSizeValue([In] double SomeValue);

        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CalcYPos([In] int SomeValueIndex);

        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CalcYPosValue([In] double SomeValue);

        [DispId(54)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CalcYSizeValue([In] double SomeValue);

        /// <summary>
        /// These members take no arguments and return nothing, so the only failure signal is a
        /// failing HRESULT.
        /// </summary>
        [DispId(55)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CheckDataSource();

        [DispId(56)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();

        [DispId(57)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Clicked([In] int XCoord, [In] int YCoord);

        /// <summary>
        /// No member sets PreserveSig, so a failing HRESULT from the COM side, for example for an
        /// index it rejects, is thrown as a managed exception instead of being returned.
        /// </summary>
        [DispId(58)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In] int Index);

        [DispId(59)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FillSampleValues([In] int NumValues);

        [DispId(60)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetMousePoint();

        [DispId(61)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsNull([In] int ValueIndex);

        [DispId(62)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RefreshSeries();

        [DispId(63)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetFunction([In] EFunctionType AFunction);

        [DispId(64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwapValues([In] int a, [In] int b);

        /// <summary>
        /// The screen coordinate crosses as a 32-bit int and the result as a double. The paired
        /// text method returns a new managed string built from the BSTR, which the marshaler frees.
        /// </summary>
        [DispId(65)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double XScreenToValue([In] int ScreenCoord);

        [DispId(66)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string XValueToText([In] double SomeValue);

        [DispId(67)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double YScreenToValue([In] int ScreenCoord);

        [DispId(68)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string YValueToText([In] double SomeValue);

        /// <summary>
        /// Dispatch identifiers 7 and 8 sit here, after 68, because vtable order follows this
        /// declaration sequence. The same holds for every later group whose numbers are out of
        /// order.
        /// </summary>
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IBezierSeries asBezier { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(7)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IContourSeries asContour { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(8)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(69)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IErrorSeries asError { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(69)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(70)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPoint3DSeries asPoint3D { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(70)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(71)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IRadarSeries asRadar { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(71)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Unlike AddXY, this method's label has no default, so every caller must pass a string,
        /// which may be empty or null.
        /// </summary>
        [DispId(72)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddNullXY([In] double X, [In] double Y, [In] [MarshalAs(UnmanagedType.BStr)] string ALabel);

        /// <summary>
        /// The enum argument crosses as its integer value and the text comes back as a BSTR
        /// converted to a managed string.
        /// </summary>
        [DispId(73)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string LegendString([In] int LegendIndex, [In] ELegendTextStyle LegendTextStyle);

        /// <summary>
        /// Returns a 32-bit OLE_COLOR in the same byte layout as the Color property.
        /// </summary>
        [DispId(74)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint LegendItemColor([In] int LegendIndex);

        [DispId(75)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CountLegendItems();

        [DispId(76)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int LegendToValueIndex([In] int LegendIndex);

        [DispId(77)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int VisibleCount();

        /// <summary>
        /// Dispatch identifier 79 is declared before 32 and 78 below, so this order has to stay as
        /// it is to keep the vtable in step with the COM object.
        /// </summary>
        [DispId(79)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AssignValues([In] int SeriesIndex);
        /// <summary>
        /// The int version of the axis choice is separate from the enum-typed HorizontalAxis
        /// property above and has its own dispatch identifier, 32.
        /// </summary>
        [DispId(32)]
        int HorizontalAxisCustom { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(32)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(32)] set; }

        [DispId(78)]
        int VerticalAxisCustom { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(78)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(78)] set; }

        [DispId(80)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IClockSeries asClock { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(80)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(81)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IWindRoseSeries asWindRose { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(81)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(82)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IBar3DSeries asBar3D { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(82)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(83)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IImageBarSeries asImageBar { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(83)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// The flag crosses as a VARIANT_BOOL, so true arrives on the COM side as -1.
        /// </summary>
        [DispId(84)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DisconnectAxisCustom([In] bool IsHorizontal);

        /// <summary>
        /// Dispatch identifier 86 is declared before 85 below, another case where declaration
        /// order, not numeric order, fixes the vtable slot.
        /// </summary>
        [DispId(86)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITeePoint2D MouseValues { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(86)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Both arrays go in as VARIANTs. A managed double[] becomes a SAFEARRAY of doubles inside
        /// the VARIANT, and ArraySize is passed separately as an int. If XArray is omitted, C#
        /// passes Type.Missing, which reaches COM as a VARIANT of type error marked as a missing
        /// parameter.
        /// </summary>
        [DispId(85)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddArray([In] int ArraySize, [In] [MarshalAs(UnmanagedType.Struct)] object YArray, [In] [Optional][MarshalAs(UnmanagedType.Struct)] object XArray);

        [DispId(87)]
        int Depth { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(87)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(87)] set; }

        [DispId(89)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDonutSeries asDonut { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(89)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(90)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITriSurfaceSeries asTriSurface { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(90)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(91)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IBoxPlotSeries asBoxPlot { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(91)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(92)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IHorizBoxPlotSeries asHorizBoxPlot { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(92)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(93)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IHistogramSeries asHistogram { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(93)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(94)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IColorGridSeries asColorGrid { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(94)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(95)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IHorizLineSeries asHorizLine { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(95)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(96)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IBarJoinSeries asBarJoin { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(96)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(97)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IHighLowSeries asHighLow { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(97)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(98)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IWaterfallSeries asWaterfall { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(98)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(99)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISmithSeries asSmith { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(99)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPyramidSeries asPyramid { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(100)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(101)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMapSeries asMap { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(101)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Dispatch identifier 88 is declared here, after 101, so its vtable slot sits between
        /// asMap and asCalendar.
        /// </summary>
        [DispId(88)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFunnelSeries asFunnel { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(88)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(102)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ICalendarSeries asCalendar { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(102)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// The flag is marshaled as a VARIANT_BOOL like the other bool parameters.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FreeDatasource([In] bool SurePrompt);

        /// <summary>
        /// Only a getter is declared, so this value is read-only from managed code.
        /// </summary>
        [DispId(104)]
        int SeriesLink { [MethodImpl(MethodImplOptions.InternalCall)] [TypeLibFunc(64)] [DispId(104)] get; }

        /// <summary>
        /// A read-write enum property that crosses as its integer value in both directions.
        /// </summary>
        [DispId(105)]
        EDatasourceType DatasourceType { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(105)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [DispId(105)] set; }

        /// <summary>
        /// The returned interface pointer is wrapped like the as-prefixed getters, and each access
        /// is a new call into COM.
        /// </summary>
        [DispId(106)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IValueLists ValueLists { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(106)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// The double goes in unchanged and the VARIANT_BOOL result is converted to a managed bool,
        /// so each check costs a call into COM.
        /// </summary>
        [DispId(107)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsNan([In] double Value);

        /// <summary>
        /// As the last declared member this holds the final vtable slot. Any member added to match
        /// the type library must go after it so that earlier slots keep their positions.
        /// </summary>
        [DispId(108)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteRange([In] int Start, [In] int Quantity);
    }
}
