/*
 * Declares the COM interface of a pointer. Size, style, visibility and 3D options are read-write
 * properties, while brush and pen are read-only sub-objects changed through their own members.
 * DrawPointer asks the native object to draw one pointer with an explicit position, size, color
 * and style passed in by the caller. As in the other interfaces, the attributes on each accessor
 * decide how values cross the COM boundary.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    [ComImport()]
    [Guid("B6C104BD-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(((short)(4160)))]
    public interface IPointer
    {
        [DispId(1)]
        IBrush Brush
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1)]
            get;
        }
        
        [DispId(2)]
        bool Draw3D
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// HorizontalSize and VerticalSize are separate 32-bit integers, so the two extents can be
        /// set independently.
        /// </summary>
        [DispId(3)]
        int HorizontalSize
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
        
        [DispId(4)]
        int VerticalSize
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(4)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
        
        [DispId(5)]
        bool InflateMargins
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        [DispId(6)]
        IPen Pen
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(6)]
            get;
        }
        
        /// <summary>
        /// EPointerStyle has no MarshalAs attribute, so it crosses as its underlying integer type
        /// under default enum marshaling.
        /// </summary>
        [DispId(7)]
        EPointerStyle Style
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(7)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(7)]
            [param: In()]
            set;
        }
        
        [DispId(8)]
        bool Visible
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(8)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// DispId 73 breaks the 1 to 9 sequence of the other members. Late-bound callers must use
        /// 73 for Dark3D, while vtable callers depend on its position between Visible and
        /// DrawPointer.
        /// </summary>
        [DispId(73)]
        bool Dark3D
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(73)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(73)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// DC, px, py, tmpHoriz and tmpVert are all 32-bit integers (I4), Is3D is a VARIANT_BOOL
        /// and AColor carries the OLE_COLOR alias as an unsigned value. Because style and color are
        /// arguments, a caller can draw with values other than this pointer's Style property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        void DrawPointer([In()] [MarshalAs(UnmanagedType.I4)] int DC, [In()] [MarshalAs(UnmanagedType.VariantBool)] bool Is3D, [In()] [MarshalAs(UnmanagedType.I4)] int px, [In()] [MarshalAs(UnmanagedType.I4)] int py, [In()] [MarshalAs(UnmanagedType.I4)] int tmpHoriz, [In()] [MarshalAs(UnmanagedType.I4)] int tmpVert, [In()] [ComAliasName("stdole.OLE_COLOR")] [MarshalAs(UnmanagedType.U4)] uint AColor, [In()] EPointerStyle AStyle);
    }
}
