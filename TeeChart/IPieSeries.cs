/*
 * Declares the COM interface of a pie series. Radii, rotation, angle size, explosion and color
 * options are read-write properties, while center and circle size are read-only. Sub-objects such
 * as the value list, other slice, exploded slices, pen and shadow come back as interface pointers
 * and are changed through their own members. AngleToPoint and PointToAngle convert between angles
 * and coordinates on the native side. Every accessor is an InternalCall stub, so each call goes
 * through COM interop with the marshaling given on that member.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    /// <summary>
    /// The Guid must match the native interface identifier. Declaration order sets vtable slots, so
    /// inserting or moving a member shifts every later early-bound call.
    /// </summary>
    [ComImport()]
    [Guid("B6C104C4-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(((short)(4160)))]
    public interface IPieSeries : ICircledSeries
    {
        /// <summary>
        /// Radii cross as 32-bit signed integers (I4). The getter and setter share DispId 1, so
        /// late-bound callers see one property.
        /// </summary>
        [DispId(1)]
        int XRadius
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
        
        [DispId(2)]
        int YRadius
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
        
        /// <summary>
        /// XCenter, YCenter, CircleWidth and CircleHeight have no setter, so assigning them from C#
        /// does not compile.
        /// </summary>
        [DispId(4)]
        int XCenter
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(4)]
            get;
        }
        
        [DispId(5)]
        int YCenter
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(5)]
            get;
        }
        
        [DispId(6)]
        int CircleWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(6)]
            get;
        }
        
        [DispId(7)]
        int CircleHeight
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(7)]
            get;
        }
        
        /// <summary>
        /// The color crosses as a 32-bit unsigned value. ComAliasName keeps the stdole.OLE_COLOR
        /// type name in metadata while managed code sees a plain uint.
        /// </summary>
        [DispId(8)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CircleBackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [return: MarshalAs(UnmanagedType.U4)]
            [DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(8)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            [param: MarshalAs(UnmanagedType.U4)]
            set;
        }
        
        /// <summary>
        /// VariantBool marshals bool as a VARIANT_BOOL, where true is -1 and false is 0, which is
        /// the form IDispatch callers use.
        /// </summary>
        [DispId(9)]
        bool Circled
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        [DispId(10)]
        int RotationAngle
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
        
        /// <summary>
        /// The angle and both radii are passed as doubles, so a caller can ask for a point on a
        /// radius other than XRadius and YRadius.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        TeePoint2D AngleToPoint([In()] [MarshalAs(UnmanagedType.R8)] double Angle, [In()] [MarshalAs(UnmanagedType.R8)] double AXRadius, [In()] [MarshalAs(UnmanagedType.R8)] double AYRadius);
        
        /// <summary>
        /// This is the reverse conversion: it takes integer coordinates (I4) and returns the angle
        /// as a double (R8).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.R8)]
        [DispId(12)]
        double PointToAngle([In()] [MarshalAs(UnmanagedType.I4)] int XCoord, [In()] [MarshalAs(UnmanagedType.I4)] int YCoord);
        
        [DispId(22)]
        bool UsePatterns
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(22)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(22)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// Only a getter exists, so values are read and changed through the returned IValueList,
        /// not by replacing the list.
        /// </summary>
        [DispId(23)]
        IValueList PieValues
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(23)]
            get;
        }
        
        [DispId(24)]
        bool Dark3D
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(24)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(24)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        [DispId(25)]
        int ExplodeBiggest
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(25)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(25)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
        
        /// <summary>
        /// The grouped slice is changed by setting Style, Text or Value on the returned
        /// IPieOtherSlice, since this property cannot be assigned.
        /// </summary>
        [DispId(26)]
        IPieOtherSlice OtherSlice
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(26)]
            get;
        }
        
        [DispId(27)]
        IExplodedSlices ExplodedSlice
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(27)]
            get;
        }
        
        [DispId(28)]
        IPen PiePen
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(28)]
            get;
        }
        
        /// <summary>
        /// DispIds are scoped to this interface and need not ascend: Shadow uses 3 and AngleSize
        /// uses 13, both placed after 28. Declaration order, not DispId, decides the vtable slot.
        /// </summary>
        [DispId(3)]
        ITeeShadow Shadow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(3)]
            get;
        }
        
        [DispId(13)]
        int AngleSize
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(13)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(13)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
    }
}
