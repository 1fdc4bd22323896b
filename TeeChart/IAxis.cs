/*
 * Exposes two COM interfaces from a charting type library to .NET code: one for a chart axis and
 * one for an axis arrow tool. Neither interface has a managed body. The runtime wraps the COM
 * object, and each call reaches it either through its vtable slot or through IDispatch by DispId.
 * Arguments and results cross by the MarshalAs rules: doubles as 8-byte reals, ints as 4-byte
 * integers, bools as VARIANT_BOOL, sub-objects as interface pointers, and the tool's Axis as a
 * VARIANT. Pens, labels, title and brush have getters only, so callers read them and work through
 * the returned object rather than replacing them.
 */
namespace TeeChart
{

    /// <summary>
    /// 4160 is 0x1040, which is TypeLibTypeFlags.FDispatchable (0x1000) plus FDual (0x40). The
    /// interface is therefore dual: the runtime can call members through vtable slots, and
    /// late-bound clients reach the same members through IDispatch by DispId. ComImport says the
    /// interface is defined in COM. The Guid is the IID the runtime passes to QueryInterface when a
    /// COM object is cast to IAxis, so changing it makes that cast fail. Keep the members in their
    /// declared order, because that order sets their vtable slots.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)4160)]
    [global::System.Runtime.InteropServices.Guid("B6C104C6-FB89-11D4-93C9-006008A7EED4")]
    [global::System.Runtime.InteropServices.ComImport()]
    public interface IAxis
    {

        /// <summary>
        /// The DispId sits on the property and on each accessor. For late binding, one ID serves
        /// both reading (property get) and writing (property put). A bool on a COM interface member
        /// marshals by default as a VARIANT_BOOL, so true travels as -1 and false as 0.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        bool Automatic
        {
            // InternalCall marks the accessor as having no managed body. The runtime forwards the
            // call to the COM object behind the wrapper, so each read is a fresh call into that
            // object.
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The In attribute makes the value one-way into COM; nothing is copied back into the
            // caller's variable after the call.
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// This flag has its own DispId, 2, separate from Automatic's 1, so a late-bound caller can
        /// set it on its own. Each of the three automatic flags is a separate call, and the COM
        /// object sees them in the order they are set.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        bool AutomaticMaximum
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        bool AutomaticMinimum
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(3)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(3)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// ComAliasName records that the type library types this property as TeeChart.IPen. Only a
        /// getter is declared, so the axis pen can be obtained and used, but another pen cannot be
        /// assigned through this interface.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IPen")]
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        IPen AxisPen
        {
            // MarshalAs(Interface) returns a COM interface pointer, which the runtime wraps in a
            // managed object. When the same COM object comes back on a later read, the runtime
            // reuses the wrapper it already made for that object.
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Read-only and typed as EAxisType, so the value crosses as the enum's underlying integer
        /// and is cast with no range check. A number the enum doesn't name still arrives as that
        /// number.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        EAxisType AxisType
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// A read/write bool on DispId 7. Like the other flags, it is a separate round trip to the
        /// COM object on every get and set.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        bool ExactDateTime
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A second read-only pen, on DispId 8. It is separate from AxisPen, so getting one never
        /// gives the other.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IPen")]
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        IPen GridPen
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// A double crosses as an 8-byte IEEE real with no conversion, so the exact value set here
        /// is what the COM object receives. CalcIncrement, later in the interface, is a separate
        /// method on DispId 36.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        double Increment
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        bool Inverted
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A read-only sub-object typed IAxisLabels. As with the pens, its settings are reached
        /// through the returned wrapper, because no setter exists here.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IAxisLabels")]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        IAxisLabels Labels
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(11)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// DispIds follow the type library, not the order of declaration: this property is 18,
        /// while LogarithmicBase, declared much later, is 17. Renumbering either one breaks
        /// late-bound callers, and moving a declaration breaks early-bound ones.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        bool Logarithmic
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(18)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(18)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Maximum and Minimum are set by separate calls, so setting both takes two round trips,
        /// and the COM object sees the first new value before the second arrives. SetMinMax sends
        /// both bounds in one call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        double Maximum
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(19)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(19)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        double Minimum
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(20)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(20)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// An int marshals as a 4-byte signed integer. Any Int32, including a negative one, is
        /// passed as is, and no range is checked on the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        int MinorTickCount
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(21)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(21)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// DispId 12, although it is declared after members numbered up to 21. Its vtable slot
        /// comes from this position, not from the ID.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        int MinorTickLength
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(12)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(12)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A read-only pen typed as TeeChart.IPen. Like AxisPen and GridPen, it is obtained through
        /// its getter and cannot be replaced here.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IPen")]
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
        IPen MinorTicks
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(22)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// A getter only, so this interface cannot set Position. PositionPercent, declared later,
        /// has both accessors and a double type.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        int Position
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(14)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// A read/write int on DispId 24. TickLength, next, is a separate property on DispId 25, so
        /// changing one sends nothing for the other.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
        int TickInnerLength
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(24)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(24)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
        int TickLength
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(25)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(25)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A bool flag on DispId 26, marshaled as VARIANT_BOOL in both directions.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        bool TickOnLabelsOnly
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(26)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(26)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Ticks and TicksInner, next, are two distinct read-only pens on DispIds 28 and 29. Each
        /// has its own getter and returns its own wrapper.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IPen")]
        [global::System.Runtime.InteropServices.DispIdAttribute(28)]
        IPen Ticks
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(28)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IPen")]
        [global::System.Runtime.InteropServices.DispIdAttribute(29)]
        IPen TicksInner
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(29)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Read-only and typed IAxisTitle. The title's own settings are changed through the
        /// returned object, because this interface declares no setter for it.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IAxisTitle")]
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
        IAxisTitle Title
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(30)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// A 4-byte int with both accessors. As elsewhere, a negative value is passed through
        /// unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
        int TitleSize
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(31)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(31)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A VARIANT_BOOL flag on DispId 32. Every get and set goes straight to the COM object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
        bool Visible
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(32)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(32)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Takes no arguments and returns nothing. PreserveSig is not set, so a failure HRESULT
        /// from the COM object surfaces as a managed exception instead of a return value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(48)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AdjustMaxMin();

        /// <summary>
        /// Without PreserveSig, the declared int is the method's [out, retval] parameter and the
        /// real COM return is the HRESULT. The double goes in as R8, and the I4 result comes back
        /// as a 32-bit int. Any conversion from the double to a whole number happens in the COM
        /// object, not in this declaration.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)]
        int CalcXPosValue([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double SomeValue);

        /// <summary>
        /// Same signature as CalcXPosValue: a double in and an int out. It uses its own DispId, 41,
        /// so the two cannot be swapped by ID.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)]
        int CalcYPosValue([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double SomeValue);

        /// <summary>
        /// CalcXSizeValue and CalcYSizeValue, next, repeat the R8-in, I4-out shape on DispIds 42
        /// and 43.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)]
        int CalcXSizeValue([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double SomeValue);

        [global::System.Runtime.InteropServices.DispIdAttribute(43)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)]
        int CalcYSizeValue([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double SomeValue);

        /// <summary>
        /// Reverses the types of the Calc...Value methods: a 4-byte int goes in and an 8-byte
        /// double comes back as the retval. Because the input is an int, it can carry no fraction.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(44)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double CalcPosPoint([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int SomeValue);

        /// <summary>
        /// Both coordinates go in as 4-byte ints. The answer comes back as a VARIANT_BOOL and is
        /// converted to bool: 0 gives false, and any nonzero value gives true.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(51)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Clicked([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int XCoord, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int YCoord);

        /// <summary>
        /// Three int positions and a VARIANT_BOOL go in by value, and nothing comes back.
        /// CustomDrawMinMax takes the same four leading arguments, followed by range bounds and two
        /// optional positions.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(46)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CustomDraw([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int APosLabels, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int APosTitle, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int APosAxis, [global::System.Runtime.InteropServices.In()] bool GridVisible);

        /// <summary>
        /// A bool return with no MarshalAs still marshals as VARIANT_BOOL, because that is the
        /// default for COM interface members.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(52)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsDateTime();

        /// <summary>
        /// MaxXValue, MaxYValue, MinXValue and MinYValue each take no argument and return an R8
        /// retval. Their DispIds are 54 to 57, in that order.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(54)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double MaxXValue();

        [global::System.Runtime.InteropServices.DispIdAttribute(55)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double MaxYValue();

        [global::System.Runtime.InteropServices.DispIdAttribute(56)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double MinXValue();

        [global::System.Runtime.InteropServices.DispIdAttribute(57)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double MinYValue();

        /// <summary>
        /// Offset goes in as an 8-byte double and CheckLimits as a VARIANT_BOOL. What the flag
        /// changes is decided inside the COM object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(50)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Scroll([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double Offset, [global::System.Runtime.InteropServices.In()] bool CheckLimits);

        /// <summary>
        /// Sends both bounds in one call. Setting Minimum and then Maximum separately lets the COM
        /// object see an in-between pair: moving from 0..10 to 50..60 that way first gives minimum
        /// 50 with maximum 10.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(53)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetMinMax([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double AMin, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double AMax);

        /// <summary>
        /// Declared after the methods although its DispId is 5. This placement fixes its vtable
        /// slot, so it must stay here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        bool GridCentered
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A double with both accessors. Unlike Position, which is a read-only int, this one can be
        /// written through the interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        double PositionPercent
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// StartPosition and EndPosition, next, are separate doubles on DispIds 15 and 16. Setting
        /// both takes two calls, and the COM object sees them in that order.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        double StartPosition
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(15)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(15)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        double EndPosition
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(16)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(16)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Typed as int, so only whole bases can be set through this interface; a fractional base
        /// cannot be expressed.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        int LogarithmicBase
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(17)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(17)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// The last two parameters are marked Optional with DefaultParameterValue, which C# treats
        /// as optional arguments. A call that omits them passes 0 for AStartPosition and 100 for
        /// AEndPosition. For example, CustomDrawMinMax(a, b, c, true, 0.0, 10.0) sends 0 and 100
        /// for those two. AMinimum and AMaximum travel as R8, and the positions as I4.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(58)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CustomDrawMinMax([global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int APosLabels, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int APosTitle, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int APosAxis, [global::System.Runtime.InteropServices.In()] bool GridVisible, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double AMinimum, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)] double AMaximum, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.Optional()][global::System.Runtime.InteropServices.DefaultParameterValue(0)][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int AStartPosition, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.Optional()][global::System.Runtime.InteropServices.DefaultParameterValue(100)][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int AEndPosition);

        /// <summary>
        /// A read-only pen on DispId 23. It is distinct from GridPen on DispId 8.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IPen")]
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        IPen MinorGrid
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(23)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// A bool on DispId 27; reading and writing both go through that one ID.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        bool Otherside
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(27)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(27)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A getter only, so this int cannot be set through the interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        int AxisLink
        {
            // TypeLibFunc 64 is TypeLibFuncFlags.FHidden (0x40). The type library marks this
            // getter as hidden from object browsers, but it can still be called normally.
            [global::System.Runtime.InteropServices.TypeLibFuncAttribute((global::System.Int16)64)]
            [global::System.Runtime.InteropServices.DispIdAttribute(33)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// A VARIANT_BOOL and a 4-byte series index go in, and an R8 comes back as the retval. The
        /// index is passed exactly as given, with no range check on the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double MaxVisibleSeriesValue([global::System.Runtime.InteropServices.In()] bool AllSeries, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int SeriesIndex);

        /// <summary>
        /// Mirrors MaxVisibleSeriesValue with the same argument types, on DispId 35.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double MinVisibleSeriesValue([global::System.Runtime.InteropServices.In()] bool AllSeries, [global::System.Runtime.InteropServices.In()][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.I4)] int SeriesIndex);

        /// <summary>
        /// Takes no argument and returns a double computed by the COM object. It is independent of
        /// the Increment property's stored value as far as this interface shows.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.R8)]
        double CalcIncrement();
    }

    /// <summary>
    /// Uses the same dual, dispatchable flags (4160) as IAxis but a different IID. Casting a COM
    /// object to this interface queries that IID, and members are then called on the tool object
    /// through this interface's own vtable order and DispIds.
    /// </summary>
    [global::System.Runtime.InteropServices.Guid("C746269F-0A39-4EC5-B52F-7E489835035B")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)4160)]
    public interface IAxisArrowTool : TeeChart.ICustomToolAxis
    {

        /// <summary>
        /// Typed object with MarshalAs(Struct), so it crosses as a VARIANT. On set, the runtime
        /// converts the managed value by its type, for example a COM wrapper, a number or a string.
        /// On get, the VARIANT's contents come back as the matching managed type, so callers must
        /// cast, and nothing here limits what it may hold.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        object Axis
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
            set;
        }

        /// <summary>
        /// Same name as IAxis.Position but a different interface, type and DispId. Here it is
        /// writable and typed EAxisArrowToolPosition, whose value crosses as the enum's underlying
        /// integer without a range check.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        EAxisArrowToolPosition Position
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A read-only brush marshaled as an interface pointer. The brush cannot be replaced
        /// through this interface, only used through the returned wrapper.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IBrush")]
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        IBrush Brush
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// An int with both accessors. Negative values are not rejected on the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        int Length
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A read-only pen for the tool, separate from the pens an IAxis exposes.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("TeeChart.IPen")]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        IPen Pen
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// An int, so only whole percentages can be sent. No range is enforced here, so values
        /// below 0 or above 100 reach the COM object as given.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        int ScrollPercent
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Declared last but holds DispId 1. Its vtable slot comes from this position, so moving it
        /// changes early-bound calls even though late-bound ones would still find it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        bool ScrollInverted
        {
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.In()]
            set;
        }
    }
}
