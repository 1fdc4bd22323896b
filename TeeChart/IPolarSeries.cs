/*
 * Describes, as a dual COM interface, the members of the unmanaged polar series object that .NET
 * code calls. Every member is marked InternalCall, so no managed body exists: the runtime forwards
 * each call through the COM wrapper to the unmanaged object, either by vtable slot or through
 * IDispatch using the DispId. The interface extends ICustomPolarSeries, so the members declared
 * there are also reachable through a reference of this type. Values cross the boundary as ints,
 * doubles, bools, OLE_COLOR uints, BSTR strings and interface pointers, as the marshalling
 * attributes state.
 */
namespace TeeChart {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// IPolarSeries - Automation Interface.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("B6C1050B-FB89-11D4-93C9-006008A7EED4")]
    public interface IPolarSeries : ICustomPolarSeries {
        /// <summary>
        /// Read-write property: the getter and setter share DispId 1, and the In() on the setter
        /// marshals the new value one way only, into the unmanaged object.
        /// </summary>
        [DispId(1)]
        int XRadius {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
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
        /// XCenter, YCenter, CircleWidth and CircleHeight declare only a getter, so managed code
        /// can read them but any assignment through this interface fails to compile.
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
        /// The ComAliasName marks the uint as stdole.OLE_COLOR on both the getter's return and the
        /// setter's parameter, so the raw 32-bit color value passes through unchanged.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(8)]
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
        /// Returns a TeePoint2D by value and takes three doubles, while PointToAngle below takes
        /// int coordinates, so the two calls are not exact inverses at the type level and rounding
        /// may occur between them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        TeePoint2D AngleToPoint([In()] double Angle, [In()] double AXRadius, [In()] double AYRadius);
        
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
        /// Interface-typed getters are marshalled with UnmanagedType.Interface, so the caller
        /// receives a runtime callable wrapper around the returned COM pointer rather than a
        /// managed copy.
        /// </summary>
        [DispId(32)]
        IPen Pen {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(32)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(33)]
        IPointer Pointer {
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
        IValueList AngleValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(35)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(36)]
        IValueList RadiusValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(36)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Takes a double value and an int Z and returns nothing, so anything this call produces
        /// happens inside the unmanaged object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        void DrawRing([In()] double Value, [In()] int Z);
        
        [DispId(39)]
        IPen CirclePen {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(39)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(40)]
        ICircleLabels CircleLabels {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(40)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Brush uses DispId 3 although it is declared after DispId 40: late-bound calls go by
        /// DispId, but early-bound calls use declaration order as the vtable slot, so reordering
        /// members here would break vtable calls.
        /// </summary>
        [DispId(3)]
        IBrush Brush {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The file name is passed as a BSTR; the interface declares no return value for the load.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        void LoadBackImage([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        void ClearBackImage();
        
        /// <summary>
        /// These properties use DispIds 155, 156 and 115, outside the 1 to 40 range used by the
        /// other members; the numbers must match the unmanaged type library, not any local
        /// sequence.
        /// </summary>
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
        
        /// <summary>
        /// Adds a point from an angle, a value, a BSTR label and an OLE_COLOR passed as uint, and
        /// returns an int from the unmanaged side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(37)]
        int AddPolar([In()] double Angle, [In()] double Value, [In()] [MarshalAs(UnmanagedType.BStr)] string ALabel, [In()] [ComAliasName("stdole.OLE_COLOR")] uint Valu);
    }
}
