/*
 * Declares the managed side of a COM chart component: one creatable coclass and four dual
 * interfaces, for XLS export, XML export, zooming and a wind-rose series. No member has a managed
 * body. Each is extern with InternalCall under ComImport, so the runtime forwards every call to
 * the underlying COM object. A dual interface is reached either through its vtable, where slot
 * order follows declaration order, or through IDispatch, where each member's DispId picks the
 * target. Strings cross as BSTRs, object values as VARIANTs, and interface results come back as
 * COM interface pointers wrapped by the runtime.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    
    [ComImportAttribute()]
    [GuidAttribute("4061F8F2-1D1C-11D5-9401-006008A7EED4")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    public partial class SeriesTextSourceClass : ISeriesTextSource, SeriesTextSource {
        
        /// <summary>
        /// Constructing this class with new asks COM to create the coclass named by its Guid, which
        /// FCanCreate allows. ClassInterfaceType.None suppresses a generated class interface, so
        /// the object is used through ISeriesTextSource and SeriesTextSource. This dispatch ID is
        /// negative, the range COM reserves for standard members, so it must stay as it is.
        /// </summary>
        [DispIdAttribute(-552)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// Close, Open and Load take no arguments and return nothing. If the COM object reports a
        /// failing HRESULT, the runtime raises it in .NET as an exception, not as a return code.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        
        /// <summary>
        /// Dispatch IDs in this class skip values (1, 5 and 9 to 14 are absent). Callers that bind
        /// by ID depend on the exact numbers, so the IDs must not be renumbered to close the gaps.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Load();
        
        /// <summary>
        /// AStream is marshaled as a VARIANT, because UnmanagedType.Struct is applied to an object.
        /// The runtime wraps whatever managed value is passed, and a null reference becomes an
        /// empty VARIANT.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void LoadAsStream([InAttribute()] [MarshalAs(UnmanagedType.Struct)] object AStream);
        
        /// <summary>
        /// The name is copied into a BSTR for the call. InAttribute limits marshaling to the
        /// inbound direction, so nothing is copied back into the managed string.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void LoadFromFile([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// The URL string is marshaled the same way, as an in-only BSTR. Whatever is done with it
        /// happens inside the COM object, not in managed code.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void LoadFromURL([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string URL);
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Open();
        
        /// <summary>
        /// AddField passes a BSTR and a 32-bit integer by value. The interface pointer it gets back
        /// is wrapped by the runtime and typed as ISeriesTextField.
        /// </summary>
        [DispIdAttribute(15)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ISeriesTextField AddField([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string AName, [InAttribute()] int AIndex);
    }
    
    /// <summary>
    /// XLS export is exposed as a dual interface, so it can be called through its vtable or through
    /// IDispatch. It extends IDataExport and declares the same seven dispatch IDs and member shapes
    /// as IXMLExport. Its own IID in the Guid keeps the two distinct, so a cast to the wrong one
    /// fails even though the members look identical.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("AC690AD3-0730-11D5-93E3-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IXLSExport : IDataExport {
        
        /// <summary>
        /// The DispId appears on the property and again on each accessor. The getter and setter
        /// share one ID, and IDispatch tells them apart by the property-get versus property-put
        /// flag, not by number.
        /// </summary>
        [DispIdAttribute(1)]
        bool IncludeHeader {
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            // In vtable order a read-write property takes two slots, getter first and then setter.
            // Reordering accessors or members shifts every later slot, and early-bound calls then
            // reach the wrong method.
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(2)]
        bool IncludeLabels {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(3)]
        bool IncludeIndex {
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Series is typed object and marshaled as a VARIANT in both directions, so it can carry
        /// any value a VARIANT can hold. Which values are accepted is decided by the COM object,
        /// not by this declaration.
        /// </summary>
        [DispIdAttribute(4)]
        object Series {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveToFile([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// SaveToStream's result is a VARIANT unpacked into object. Its managed type depends on the
        /// VARIANT type the COM object returns, so callers should test it before casting.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object SaveToStream();
        
        /// <summary>
        /// The returned BSTR is converted by the runtime into a managed string.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
    }
    
    /// <summary>
    /// Zooming is exposed as a dual interface that declares no base interface. Its dispatch IDs do
    /// not follow declaration order (3, 5, 6, 82, 81, 1, ...). That is harmless, because IDispatch
    /// looks members up by ID while the vtable uses declaration order. The two orderings are
    /// independent, and both must be kept.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B6C104A4-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IZoom {
        
        [DispIdAttribute(3)]
        bool Enable {
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(5)]
        bool Animated {
            [DispIdAttribute(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// AnimatedSteps, like MinimumPixels, is a plain 32-bit integer with no range enforced on
        /// the managed side. Any limit is applied by the COM object.
        /// </summary>
        [DispIdAttribute(6)]
        int AnimatedSteps {
            [DispIdAttribute(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Undo carries ID 82 yet is declared before ZoomRect with ID 81. Sorting them by ID would
        /// swap their vtable slots and break early-bound callers.
        /// </summary>
        [DispIdAttribute(82)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Undo();
        
        /// <summary>
        /// The four integers go by value in the order Left, Top, Right, Bottom. Nothing here checks
        /// that Left is at most Right or that Top is at most Bottom.
        /// </summary>
        [DispIdAttribute(81)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ZoomRect([InAttribute()] int Left, [InAttribute()] int Top, [InAttribute()] int Right, [InAttribute()] int Bottom);
        
        /// <summary>
        /// Zoomed has no setter, so it takes a single vtable slot. Adding a setter would push every
        /// later member down one slot.
        /// </summary>
        [DispIdAttribute(1)]
        bool Zoomed {
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Pen is get-only and returns a wrapped interface pointer. The pen is changed through IPen
        /// members rather than replaced, and the same holds for Brush below.
        /// </summary>
        [DispIdAttribute(2)]
        IPen Pen {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(4)]
        int MinimumPixels {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Enum-typed properties such as MouseButton and Direction marshal as their underlying
        /// integer. A value outside the enum's named members passes through unchecked.
        /// </summary>
        [DispIdAttribute(7)]
        EMouseButton MouseButton {
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(8)]
        ETeeZoomDirection Direction {
            [DispIdAttribute(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(9)]
        IBrush Brush {
            [DispIdAttribute(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// PercentZoom goes by value with no declared validation, so zero, negative or non-finite
        /// doubles reach the COM object unchanged.
        /// </summary>
        [DispIdAttribute(10)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ZoomPercent([InAttribute()] double PercentZoom);
    }
    
    /// <summary>
    /// The wind-rose series is exposed as a dual interface extending ICustomPolarSeries. It mixes
    /// read-only values (XCenter, YCenter, CircleWidth, CircleHeight), read-write settings,
    /// methods, and sub-objects returned as interfaces.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B6C1053A-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWindRoseSeries : ICustomPolarSeries {
        
        [DispIdAttribute(1)]
        int XRadius {
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(2)]
        int YRadius {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// XCenter, YCenter, CircleWidth and CircleHeight each have a getter only, so each takes
        /// one vtable slot and cannot be assigned from managed code.
        /// </summary>
        [DispIdAttribute(4)]
        int XCenter {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispIdAttribute(5)]
        int YCenter {
            [DispIdAttribute(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispIdAttribute(6)]
        int CircleWidth {
            [DispIdAttribute(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispIdAttribute(7)]
        int CircleHeight {
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The uint carries the stdole.OLE_COLOR alias, so type-library tools treat it as an
        /// OLE_COLOR. Managed code sees a raw 32-bit value and must convert it to or from
        /// System.Drawing colours itself, for example with ColorTranslator.
        /// </summary>
        [DispIdAttribute(8)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint CircleBackColor {
            [DispIdAttribute(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [DispIdAttribute(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [DispIdAttribute(9)]
        bool Circled {
            [DispIdAttribute(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(10)]
        int RotationAngle {
            [DispIdAttribute(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// AngleToPoint takes three doubles and returns the TeePoint2D struct by value, copied out
        /// of the call.
        /// </summary>
        [DispIdAttribute(11)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        TeePoint2D AngleToPoint([InAttribute()] double Angle, [InAttribute()] double AXRadius, [InAttribute()] double AYRadius);
        
        /// <summary>
        /// Unlike AngleToPoint, which works in doubles, PointToAngle takes integer coordinates.
        /// Feeding AngleToPoint's result back in therefore requires rounding, and the angle
        /// returned can differ slightly from the original.
        /// </summary>
        [DispIdAttribute(12)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double PointToAngle([InAttribute()] int XCoord, [InAttribute()] int YCoord);
        
        /// <summary>
        /// Dispatch IDs jump here from 12 to 30, and later to 115 and 155. Gaps are allowed, and
        /// callers bind by the exact values.
        /// </summary>
        [DispIdAttribute(30)]
        double AngleIncrement {
            [DispIdAttribute(30)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(30)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(31)]
        bool CloseCircle {
            [DispIdAttribute(31)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(31)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(32)]
        IPen Pen {
            [DispIdAttribute(32)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(33)]
        IPointer Pointer {
            [DispIdAttribute(33)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(34)]
        double RadiusIncrement {
            [DispIdAttribute(34)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(34)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// AngleValues and RadiusValues are get-only and hand out IValueList interfaces. Their
        /// contents are changed through IValueList, not by assigning a new list.
        /// </summary>
        [DispIdAttribute(35)]
        IValueList AngleValues {
            [DispIdAttribute(35)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(36)]
        IValueList RadiusValues {
            [DispIdAttribute(36)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// DrawRing takes a double and an integer Z by value and returns nothing.
        /// </summary>
        [DispIdAttribute(38)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DrawRing([InAttribute()] double Value, [InAttribute()] int Z);
        
        [DispIdAttribute(39)]
        IPen CirclePen {
            [DispIdAttribute(39)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(40)]
        ICircleLabels CircleLabels {
            [DispIdAttribute(40)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(3)]
        IBrush Brush {
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The file name is passed as an in-only BSTR. Loading, and clearing with ClearBackImage,
        /// happen entirely inside the COM object.
        /// </summary>
        [DispIdAttribute(13)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LoadBackImage([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ClearBackImage();
        
        [DispIdAttribute(155)]
        bool ClockWiseLabels {
            [DispIdAttribute(155)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(155)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(156)]
        bool CircleLabelsInside {
            [DispIdAttribute(156)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(156)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Transparency is a 32-bit integer with no range enforced on the managed side.
        /// </summary>
        [DispIdAttribute(115)]
        int Transparency {
            [DispIdAttribute(115)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(115)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
    }
    
    /// <summary>
    /// XML export repeats the layout of IXLSExport: the same base, dispatch IDs 1 to 7 and member
    /// order, under a different IID. Each dual interface has its own vtable, so a change to one
    /// does not affect the other.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("AC690AD1-0730-11D5-93E3-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IXMLExport : IDataExport {
        
        [DispIdAttribute(1)]
        bool IncludeHeader {
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(2)]
        bool IncludeLabels {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(3)]
        bool IncludeIndex {
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Series is again a VARIANT in both directions, declared exactly as in IXLSExport.
        /// </summary>
        [DispIdAttribute(4)]
        object Series {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveToFile([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// The VARIANT result is unpacked into object, so its managed type must be checked before
        /// it is used.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object SaveToStream();
        
        /// <summary>
        /// The BSTR result is converted by the runtime into a managed string.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
    }
}
