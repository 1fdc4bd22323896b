/*
 * Declares the dual COM interface for polar-series options, extending ICircledSeries. Each member
 * call is forwarded to the COM object. Geometry values come back as integers or doubles, drawing
 * parts come back as interface references, and images are loaded by file name. Vtable slots follow
 * declaration order, not DispId, so members must stay in this order for early-bound calls to reach
 * the right slot.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The value 0x1040 combines the Dual and Dispatchable TypeLibTypeFlags. The Guid must match
    /// the type library's interface ID for the cast from a COM object to succeed.
    /// </summary>
    [Guid("B6C104DD-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType((short) 0x1040)]
    [ComImport]
    public interface ICustomPolarSeries : ICircledSeries
    {
        [DispId(1)]
        int XRadius { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] set; }
        [DispId(2)]
        int YRadius { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] set; }
        /// <summary>
        /// XCenter, YCenter, CircleWidth and CircleHeight declare only getters, so managed code can
        /// read them but has no slot through which to write them.
        /// </summary>
        [DispId(4)]
        int XCenter { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; }
        [DispId(5)]
        int YCenter { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; }
        [DispId(6)]
        int CircleWidth { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; }
        [DispId(7)]
        int CircleHeight { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; }
        /// <summary>
        /// ComAliasName keeps the stdole OLE_COLOR type name from the type library. The color
        /// crosses as a 32-bit unsigned integer, and the getter's return value carries the same
        /// alias.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(8)]
        uint CircleBackColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] set; }
        [DispId(9)]
        bool Circled { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] set; }
        [DispId(10)]
        int RotationAngle { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] set; }
        /// <summary>
        /// AngleToPoint returns the TeePoint2D structure by value from three double arguments.
        /// PointToAngle runs the other way in its signature, taking integer coordinates and
        /// returning a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(11)]
        TeePoint2D AngleToPoint([In] double Angle, [In] double AXRadius, [In] double AYRadius);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
        double PointToAngle([In] int XCoord, [In] int YCoord);
        [DispId(30)]
        double AngleIncrement { [MethodImpl(MethodImplOptions.InternalCall), DispId(30)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(30)] set; }
        [DispId(0x1f)]
        bool CloseCircle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1f)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1f)] set; }
        [DispId(0x20)]
        IPen Pen { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x20)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x21)]
        IPointer Pointer { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x21)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x22)]
        double RadiusIncrement { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22)] set; }
        /// <summary>
        /// AngleValues and RadiusValues return IValueList references with no setter, so the lists
        /// cannot be swapped through this interface.
        /// </summary>
        [DispId(0x23)]
        IValueList AngleValues { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x23)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x24)]
        IValueList RadiusValues { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x24)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// The value argument is a double and Z is an integer; both are passed in only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x26)]
        void DrawRing([In] double Value, [In] int Z);
        [DispId(0x27)]
        IPen CirclePen { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x27)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(40)]
        ICircleLabels CircleLabels { [MethodImpl(MethodImplOptions.InternalCall), DispId(40)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(3)]
        IBrush Brush { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// FileName is marshaled as a BSTR. ClearBackImage takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
        void LoadBackImage([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
        void ClearBackImage();
        /// <summary>
        /// The DispIds jump to 0x9b and 0x9c and then drop back to 0x73 for Transparency; the
        /// declaration order, not these numbers, still fixes each vtable slot.
        /// </summary>
        [DispId(0x9b)]
        bool ClockWiseLabels { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x9b)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x9b)] set; }
        [DispId(0x9c)]
        bool CircleLabelsInside { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x9c)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x9c)] set; }
        [DispId(0x73)]
        int Transparency { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x73)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x73)] set; }
    }
}
