#pragma warning disable 1591

namespace TeeChart
{
    /// <summary>
    /// ComImport with this GUID means the interface is not implemented in managed code. Casting a
    /// COM wrapper to IClockSeries makes the runtime QueryInterface for this IID, and the cast
    /// throws InvalidCastException if the object does not answer. TypeLibType 4160 records
    /// FDispatchable (4096) plus FDual (64), so the interface can be reached both through its
    /// vtable and through IDispatch.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("B6C10539-FB89-11D4-93C9-006008A7EED4")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IClockSeries : TeeChart.ICustomPolarSeries
    {
        
        // Methods and properties:
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        int XRadius
        {
            // XRadius is read-write. Its getter and setter share DispId 1 because IDispatch tells
            // a property get from a put by the invoke flags, not by the ID. Without an
            // InterfaceType attribute a ComImport interface is treated as dual, so early-bound
            // calls land on the vtable slot given by this member's position.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            get;
            // On each setter in this file, the In attribute marks the value as travelling only
            // from managed code to the COM object. Nothing is copied back after the call.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// YRadius takes DispId 2, while DispId 3 belongs to Brush much further down. DispIds only
        /// need to be unique within an interface, not to follow the order of declaration.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        int YRadius
        {
            // Reading YRadius is a cross-boundary call each time, not a field read. If the COM
            // side returns a failing HRESULT, the interop layer raises it as an exception here.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// XCenter has only a getter, so managed code can read it but has no way to assign it.
        /// Adding a setter here without a matching entry in the type library would create a vtable
        /// slot that the COM object does not provide.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        int XCenter
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            get;
        }
        
        /// <summary>
        /// YCenter mirrors XCenter with DispId 5. It is read-only from the managed side and returns
        /// an int.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        int YCenter
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            get;
        }
        
        /// <summary>
        /// CircleWidth and CircleHeight follow with DispIds 6 and 7. Both are get-only ints
        /// declared back to back, so their vtable slots sit next to each other.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        int CircleWidth
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            get;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        int CircleHeight
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
        }
        
        /// <summary>
        /// CircleBackColor is an OLE_COLOR carried as a uint. ComAliasName only records the alias
        /// for tools and does not change marshaling. Under the OLE_COLOR convention the low byte is
        /// red, the next is green and the third is blue, so 0x0000FF (255) is pure red and 0xFF0000
        /// (16711680) is pure blue.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint CircleBackColor
        {
            // The alias is repeated on the getter's return value because the property, its
            // getter's return and its setter's parameter are separate metadata items. Tools read
            // each one on its own.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            // The setter marks its parameter with both In and the OLE_COLOR alias, so a color
            // written here has the same form as one read through the getter.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Circled is a bool. In COM interop a bool on an interface member marshals by default as
        /// VARIANT_BOOL, where true is -1 and false is 0. Managed code sees an ordinary true or
        /// false.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        bool Circled
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// RotationAngle is a plain read-write int with DispId 10. The managed side applies no
        /// range check, so any int value passes straight through to the COM object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        int RotationAngle
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// AngleToPoint is a method rather than a property, so InternalCall sits on the method
        /// itself. Its three doubles are passed in only, and the TeePoint2D it returns comes back
        /// by value. Changing that value afterwards does not touch the COM object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        TeeChart.TeePoint2D AngleToPoint([global::System.Runtime.InteropServices.InAttribute()] double Angle, [global::System.Runtime.InteropServices.InAttribute()] double AXRadius, [global::System.Runtime.InteropServices.InAttribute()] double AYRadius);
        
        /// <summary>
        /// PointToAngle takes int coordinates and returns a double. A caller holding fractional
        /// coordinates has to convert them to int before calling.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double PointToAngle([global::System.Runtime.InteropServices.InAttribute()] int XCoord, [global::System.Runtime.InteropServices.InAttribute()] int YCoord);
        
        /// <summary>
        /// AngleIncrement begins a second run of DispIds at 30. The run goes up to 36 and then
        /// resumes at 38. Gaps cause no trouble, because late-bound callers resolve the ID by name
        /// and early-bound callers use the slot position.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
        double AngleIncrement
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(30)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(30)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// CloseCircle is another VARIANT_BOOL property with a getter and setter under DispId 31.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
        bool CloseCircle
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(31)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(31)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Pen has no setter and is marshaled as an interface pointer. The caller gets a
        /// runtime-callable wrapper around the COM object's pen and can change it only through
        /// IPen's own members, never replace it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
        TeeChart.IPen Pen
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(32)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Pointer follows the same get-only pattern. The returned IPointer wrapper holds a COM
        /// reference until it is released or collected.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        TeeChart.IPointer Pointer
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(33)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// RadiusIncrement is a read-write double under DispId 34, next to AngleIncrement's DispId
        /// 30.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        double RadiusIncrement
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(34)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(34)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// AngleValues and RadiusValues each return an IValueList wrapper. Reads and writes on
        /// those lists go straight to the COM object, through the list's own interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        TeeChart.IValueList AngleValues
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(35)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        TeeChart.IValueList RadiusValues
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(36)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// DrawRing takes a double and an int and returns nothing. Any failure it reports comes
        /// back only as an HRESULT, which the interop layer turns into an exception.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(38)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawRing([global::System.Runtime.InteropServices.InAttribute()] double Value, [global::System.Runtime.InteropServices.InAttribute()] int Z);
        
        /// <summary>
        /// CirclePen uses DispId 39 and is get-only, like Pen. It is a separate IPen property with
        /// its own slot.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(39)]
        TeeChart.IPen CirclePen
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(39)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// CircleLabels hands back an ICircleLabels interface pointer. It is get-only, so the
        /// labels object can be configured but not swapped.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        TeeChart.ICircleLabels CircleLabels
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(40)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Brush carries DispId 3 but is declared after DispId 40. Its vtable slot follows its
        /// position here, so moving it up the list would shift early-bound calls, even though
        /// late-bound calls by DispId would still work.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        TeeChart.IBrush Brush
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// LoadBackImage marshals its string as a BSTR. The runtime allocates a BSTR copy for the
        /// call and frees it afterwards, and a null string is passed as a null BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LoadBackImage([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// ClearBackImage takes no arguments and uses DispId 14, right after LoadBackImage's 13.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearBackImage();
        
        /// <summary>
        /// ClockWiseLabels and CircleLabelsInside take DispIds 155 and 156, far from the others.
        /// Uniqueness within the interface is all IDispatch needs.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(155)]
        bool ClockWiseLabels
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(155)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(155)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(156)]
        bool CircleLabelsInside
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(156)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(156)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Transparency is an int with DispId 115. Nothing on the managed side limits its range, so
        /// whether an out-of-range value is accepted depends on the COM object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(115)]
        int Transparency
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(115)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(115)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// RomanNumbers is a VARIANT_BOOL property under DispId 15.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        bool RomanNumbers
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(15)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(15)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// PenHours, PenMinutes and PenSeconds are three get-only IPen properties with consecutive
        /// DispIds 16, 17 and 18. Each returns its own interface pointer.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        TeeChart.IPen PenHours
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(16)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        TeeChart.IPen PenMinutes
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(17)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        TeeChart.IPen PenSeconds
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(18)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
    }
    
    /// <summary>
    /// IColorBandTool is another dual COM interface, imported by GUID and extending
    /// ICustomToolAxis. It exposes two double bounds, fill and outline objects, a color, a
    /// gradient, a draw-order flag and a transparency level. It uses the same TypeLibType flags,
    /// 4096 plus 64.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("C9F8E464-0B4B-4427-8678-363CF8E1955D")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IColorBandTool : TeeChart.ICustomToolAxis
    {
        
        // Methods and properties:
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        object Axis
        {
            // Axis is typed object and marshaled as a VARIANT, so the compiler checks nothing
            // about what is passed. An int goes across as VT_I4, a string as VT_BSTR and a COM
            // object as an interface VARIANT. The getter returns a boxed value whose type depends
            // on the VARIANT the COM side fills in.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
            // The setter marshals its value the same way. A managed type that cannot be turned
            // into a VARIANT fails during marshaling, before the COM object is reached.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
            set;
        }
        
        /// <summary>
        /// Brush uses DispId 3 here as well as in IClockSeries. DispIds are scoped to each
        /// interface, so the two do not clash.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        TeeChart.IBrush Brush
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Pen is get-only and comes back as an interface pointer under DispId 5. The outline can
        /// only be adjusted through IPen.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        TeeChart.IPen Pen
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// EndValue is declared before StartValue, so its vtable slot comes first. Its DispId, 6,
        /// is also one lower than StartValue's 7.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        double EndValue
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// StartValue is a read-write double. No relation to EndValue is enforced on the managed
        /// side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        double StartValue
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// DrawBehind takes DispId 1 and marshals as VARIANT_BOOL like the other bool properties.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        bool DrawBehind
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Color is an OLE_COLOR held in a uint, with the same byte layout as CircleBackColor. For
        /// example, 0x00FF00 (65280) is pure green.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint Color
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Gradient returns an IGradient interface pointer and has no setter, so gradient settings
        /// change through that object's members.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        TeeChart.IGradient Gradient
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Transparency here has DispId 8, while in IClockSeries it has 115. Late-bound code must
        /// look the ID up per interface, for example through GetIDsOfNames, and not assume one
        /// shared number.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        int Transparency
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
    }
    
    /// <summary>
    /// IColorGridSeries extends ICustom3DGridSeries and is imported by its own GUID. Its first
    /// member, AddXYZ under DispId 14, passes three doubles, a string marshaled as BSTR and a final
    /// uint named Value that carries the OLE_COLOR alias, and it returns an int. The rest of the
    /// interface covers Z values, palette colors and steps, grid dimensions and min/max queries.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("BA3A0E2D-CCE7-4CF6-82D2-044B2A64EE59")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IColorGridSeries : TeeChart.ICustom3DGridSeries
    {
        
        // Methods and properties:
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddXYZ([global::System.Runtime.InteropServices.InAttribute()] double AX, [global::System.Runtime.InteropServices.InAttribute()] double AY, [global::System.Runtime.InteropServices.InAttribute()] double AZ, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string AXLabel, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Value);
        
        /// <summary>
        /// MaxZValue and MinZValue are parameterless methods, not properties, under DispIds 1 and
        /// 2. Every read is a separate call into the COM object, so caching the result while the
        /// data is unchanged saves round trips.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double MaxZValue();
        
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double MinZValue();
        
        /// <summary>
        /// TimesZOrder is a read-write int under DispId 9.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        int TimesZOrder
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// ZValues returns an IValueList wrapper under DispId 13. The same DispId number appears on
        /// IColorBandTool.Axis without conflict, because DispIds belong to a single interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        TeeChart.IValueList ZValues
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// IndexerName("ZValue") makes the compiler name this parameterized property ZValue instead
        /// of the default Item, so its metadata matches the type library's name. C# callers still
        /// write series[i]. The getter and setter share DispId 5, and the index travels as the
        /// first argument of the property get or put.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        [global::System.Runtime.CompilerServices.IndexerName("ZValue")]
        double this[[System.Runtime.InteropServices.InAttribute] int Index]
        {
            // The index is an int passed in only. What happens with an index outside the series'
            // range depends on the COM object, and a failing HRESULT comes back as an exception.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            get;
            // Here the In attribute applies to the assigned double, not to the index. Writing
            // series[2] = 7.5 sends index 2 and value 7.5 in one property put.
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }

        /// <summary>
        /// Brush here uses DispId 131 and Pen uses 134, unlike the lower IDs in the other two
        /// interfaces. Each interface keeps its own numbering.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(131)]
        TeeChart.IBrush Brush
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(131)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(134)]
        TeeChart.IPen Pen
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(134)]
            [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// AddArrayXYZ takes three VARIANTs. A managed double[] passed in one of them is wrapped as
        /// a SAFEARRAY, so new double[] {1, 2, 3} arrives as VT_ARRAY|VT_R8 with three elements.
        /// The lengths of the three arrays are not compared on the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(135)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddArrayXYZ([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object XArray, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object YArray, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object ZArray);
        
        /// <summary>
        /// AddPalette pairs a double with an OLE_COLOR uint and returns an int. Both arguments are
        /// passed in only.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddPalette([global::System.Runtime.InteropServices.InAttribute()] double Value, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Color);
        
        /// <summary>
        /// StartColor is one of three OLE_COLOR properties here, with EndColor and MidColor. Their
        /// DispIds, 10, 4 and 33, are unrelated to where they appear in the list.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint StartColor
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// EndColor shares StartColor's marshaling. A uint such as 0xFFFFFF (16777215) is white
        /// under the OLE_COLOR byte layout.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint EndColor
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// PaletteSteps is a read-write int. The managed side does not stop zero or negative
        /// values.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        int PaletteSteps
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// UsePalette and UseColorRange are separate VARIANT_BOOL properties under DispIds 12 and
        /// 11. Each can be set on its own from managed code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        bool UsePalette
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(12)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(12)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        bool UseColorRange
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(11)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(11)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// ClearPalette, CreateDefaultPalette and CreateRangePalette are void methods. Their only
        /// managed-side effect is the call itself, and any error arrives as an exception raised
        /// from the returned HRESULT.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearPalette();
        
        /// <summary>
        /// CreateDefaultPalette takes an int step count passed in only. No bound is checked before
        /// the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateDefaultPalette([global::System.Runtime.InteropServices.InAttribute()] int NumSteps);
        
        /// <summary>
        /// GetSurfacePaletteColor carries the OLE_COLOR alias on its return value through a return:
        /// target, because it is a method rather than a property getter.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        uint GetSurfacePaletteColor([global::System.Runtime.InteropServices.InAttribute()] double Y);
        
        /// <summary>
        /// MidColor uses DispId 33 and the same OLE_COLOR uint form as StartColor and EndColor.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint MidColor
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(33)]
            [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(33)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// CreateRangePalette takes no arguments. Anything it reads comes from the object's own
        /// state, set through the other members.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateRangePalette();
        
        /// <summary>
        /// PaletteStyle is typed as the EPaletteStyle enum and marshals as its underlying integer.
        /// A value cast to the enum that names no defined member is still passed through unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        TeeChart.EPaletteStyle PaletteStyle
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(35)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(35)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// NumXValues and NumZValues are read-write ints under DispIds 6 and 7. The managed side
        /// does not check them against the data already in the series.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        int NumXValues
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        int NumZValues
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// GetXZValue takes two int coordinates and returns a double under DispId 15. Out-of-range
        /// coordinates are left for the COM object to handle.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double GetXZValue([global::System.Runtime.InteropServices.InAttribute()] int X, [global::System.Runtime.InteropServices.InAttribute()] int Z);
        
        /// <summary>
        /// IrregularGrid is a VARIANT_BOOL property under DispId 313.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(313)]
        bool IrregularGrid
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(313)]
            get;
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispIdAttribute(313)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// MaxXValue, MaxYValue and MinYValue are parameterless double methods with DispIds 233, 20
        /// and 21. Like MaxZValue, each one is a fresh call across COM.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(233)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double MaxXValue();
        
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double MaxYValue();
        
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double MinYValue();
    }
}
#pragma warning restore 1591
