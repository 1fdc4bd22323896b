/*
 * Declares the COM interface of a three-dimensional point series, adding Z data on top of
 * ICustom3DSeries. Points are added one at a time with AddXYZ or in bulk with AddArrayXYZ. Z
 * extremes and single Z values are read through MaxZValue, MinZValue and the ZValue indexer.
 * Brush, pens and pointer come back as read-only interface pointers, while DepthSize and
 * TimesZOrder are read-write.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    [ComImport()]
    [Guid("B6C10507-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(((short)(4160)))]
    public interface IPoint3DSeries : ICustom3DSeries
    {
        /// <summary>
        /// The label crosses as a BSTR. The last argument, named Value, carries the OLE_COLOR alias
        /// and is marshaled as a 32-bit unsigned integer, not a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.I4)]
        [DispId(14)]
        int AddXYZ([In()] [MarshalAs(UnmanagedType.R8)] double AX, [In()] [MarshalAs(UnmanagedType.R8)] double AY, [In()] [MarshalAs(UnmanagedType.R8)] double AZ, [In()] [MarshalAs(UnmanagedType.BStr)] string AXLabel, [In()] [ComAliasName("stdole.OLE_COLOR")] [MarshalAs(UnmanagedType.U4)] uint Value);
        
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.R8)]
        double MaxZValue();
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.R8)]
        double MinZValue();
        
        [DispId(9)]
        int TimesZOrder
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            set;
        }
        
        [DispId(13)]
        IValueList ZValues
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(13)]
            get;
        }
        
        /// <summary>
        /// IndexerName publishes this indexer under the name ZValue for COM and other languages,
        /// while C# still writes series[index]. Both accessors share DispId 5.
        /// </summary>
        [IndexerName("ZValue")]
        [DispId(5)]
        double this[[In()] int Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.R8)]
            [DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.R8)]
            [DispId(5)]
            set;
        }
        
        [DispId(131)]
        IBrush Brush
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(131)]
            get;
        }
        
        [DispId(134)]
        IPen Pen
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(134)]
            get;
        }
        
        /// <summary>
        /// Each array argument is an object marshaled as Struct, which sends it as a VARIANT.
        /// Arrays therefore reach the native side wrapped in VARIANTs, and the three are matched by
        /// position in X, Y, Z order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(135)]
        void AddArrayXYZ([In()] [MarshalAs(UnmanagedType.Struct)] object XArray, [In()] [MarshalAs(UnmanagedType.Struct)] object YArray, [In()] [MarshalAs(UnmanagedType.Struct)] object ZArray);
        
        /// <summary>
        /// DepthSize is a double (R8), unlike the integer size properties on IPointer.
        /// </summary>
        [DispId(101)]
        double DepthSize
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.R8)]
            [DispId(101)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(101)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.R8)]
            set;
        }
        
        /// <summary>
        /// Pointer is read-only, so marker settings are changed through the returned IPointer.
        /// </summary>
        [DispId(102)]
        IPointer Pointer
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(102)]
            get;
        }
        
        [DispId(4)]
        IPen LinePen
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(4)]
            get;
        }
    }
}
