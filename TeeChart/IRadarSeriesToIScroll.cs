/*
 * Declares three COM interop interfaces: a radar series, a rotate tool and a scroll setting, whose
 * members the runtime forwards to an unmanaged component. No member has a managed body. Each
 * accessor and method is marked InternalCall, so calls pass through the runtime-callable wrapper
 * to the COM object. Members carry dispatch IDs, and sub-objects such as pens, brushes and value
 * lists come back as COM interface pointers. Casting a COM object to one of these types makes the
 * runtime query it for the interface's Guid, and the cast fails if the object does not support it.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid binds the interface to the unmanaged type with that IID.
    /// TypeLibType 4160 combines the dual and dispatchable flags, so callers may bind through the
    /// vtable or by dispatch ID. For vtable calls the slot follows declaration order, not DispId,
    /// so inserting or reordering members here shifts every later slot.
    /// </summary>
    [ComImport()]
    [Guid("B6C10505-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4160)]
    public interface IRadarSeries : TeeChart.ICustomPolarSeries {
        
        /// <summary>
        /// A property's getter and setter share one dispatch ID; the COM side tells them apart by
        /// invoke kind, not by separate IDs.
        /// </summary>
        [DispId(1)]
        int XRadius {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
            
            // In marks the assigned value as input only for the COM call.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            set;
        }
        
        [DispId(2)]
        int YRadius {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;
            
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// XCenter, YCenter, CircleWidth and CircleHeight declare only getters, so callers can read
        /// these values but cannot set them through this interface.
        /// </summary>
        [DispId(4)]
        int XCenter {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            get;
        }
        
        [DispId(5)]
        int YCenter {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            get;
        }
        
        [DispId(6)]
        int CircleWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(6)]
            get;
        }
        
        [DispId(7)]
        int CircleHeight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(7)]
            get;
        }
        
        /// <summary>
        /// The OLE_COLOR alias records in type information that this uint is an OLE color; at
        /// runtime it crosses as a plain 32-bit unsigned integer.
        /// </summary>
        [DispId(8)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CircleBackColor {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(8)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(8)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        [DispId(9)]
        bool Circled {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            [param: In()]
            set;
        }
    
        [DispId(10)]
        int RotationAngle {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Works in doubles for the angle and both radii, unlike the integer XRadius and YRadius
        /// properties, and returns the TeePoint2D by value from the COM call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        TeePoint2D AngleToPoint([In()] double Angle, [In()] double AXRadius, [In()] double AYRadius);
        
        /// <summary>
        /// Takes integer coordinates while AngleToPoint works in doubles, so a round trip between
        /// the two involves a conversion.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        double PointToAngle([In()] int XCoord, [In()] int YCoord);
        
        [DispId(30)]
        double AngleIncrement {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(30)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(30)]
            [param: In()]
            set;
        }
        
        [DispId(31)]
        bool CloseCircle {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(31)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(31)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// No setter is declared, so pen settings can only be changed through the members of the
        /// returned interface; the same holds for Pointer, CirclePen, CircleLabels and Brush.
        /// </summary>
        [DispId(32)]
        TeeChart.IPen Pen {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(32)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(33)]
        TeeChart.IPointer Pointer {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(33)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(34)]
        double RadiusIncrement {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(34)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(34)]
            [param: In()]
            set;
        }
        
        [DispId(35)]
        TeeChart.IValueList AngleValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(35)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(36)]
        TeeChart.IValueList RadiusValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(36)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        void DrawRing([In()] double Value, [In()] int Z);
        
        [DispId(39)]
        TeeChart.IPen CirclePen {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(39)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(40)]
        TeeChart.ICircleLabels CircleLabels {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(40)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// DispId 3 falls between 2 and 4 numerically but is declared here; only declaration order
        /// fixes its vtable slot, so moving it would change that slot.
        /// </summary>
        [DispId(3)]
        TeeChart.IBrush Brush {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The file name is marshalled as a BSTR that the marshaller allocates for the call and
        /// frees afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        void LoadBackImage([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        void ClearBackImage();
        
        [DispId(155)]
        bool ClockWiseLabels {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(155)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(155)]
            [param: In()]
            set;
        }
        
        [DispId(156)]
        bool CircleLabelsInside {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(156)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(156)]
            [param: In()]
            set;
        }
        
        [DispId(115)]
        int Transparency {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(115)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(115)]
            [param: In()]
            set;
        }
    }

    /// <summary>
    /// Uses the same dual, dispatchable flags as the radar series but has no base interface, so its
    /// members follow the standard COM methods directly in this declared order.
    /// </summary>
    [ComImport()]
    [Guid("97763CEC-4D57-4612-A799-05C6E19AC789")]
    [TypeLibType(4160)]
    public interface IRotateTool {
        
        [DispId(1)]
        bool Active {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            set;
        }
        
        [DispId(2)]
        TeeChart.EMouseButton Button {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Description is a method rather than a property; the BStr return attribute has the
        /// marshaller turn the returned BSTR into a managed string and free the native one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Description();
    }

    /// <summary>
    /// Both properties are read-write enumerations, which cross the COM boundary as their
    /// underlying integer type.
    /// </summary>
    [ComImport()]
    [Guid("B6C104A3-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4160)]
    public interface IScroll {
        
        [DispId(1)]
        TeeChart.EChartScroll Enable {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Shares the EMouseButton type with the rotate tool's Button property, so both accept the
        /// same set of values.
        /// </summary>
        [DispId(2)]
        TeeChart.EMouseButton MouseButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            set;
        }
    }
}
