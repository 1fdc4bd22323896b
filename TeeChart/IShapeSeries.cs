/*
 * Declares a COM interface with enum settings for alignment, style, XY style and vertical
 * alignment, boolean flags, four double coordinates, read-only Brush, Font, Pen, Text and Gradient
 * objects, and two methods that load and clear an image. Each accessor and method is a separate
 * vtable slot supplied by the runtime, so declaration order must match the native interface.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  [TypeLibType(4160)]
  [Guid("B6C104C8-FB89-11D4-93C9-006008A7EED4")]
  [ComImport]
  public interface IShapeSeries
  {
    /// <summary>
    /// Enum-typed properties marshal as their underlying integer values.
    /// </summary>
    [DispId(1)]
    ETextAlignment Alignment { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    /// <summary>
    /// Brush has no setter, so the object cannot be replaced through this interface; the getter
    /// returns a COM interface pointer wrapped for managed use.
    /// </summary>
    [DispId(2)]
    IBrush Brush { [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(3)]
    IChartFont Font { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(4)]
    IPen Pen { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    /// <summary>
    /// Accessor attributes appear in varying order across members; that order has no effect, only
    /// the DispId value and the member's declaration position matter.
    /// </summary>
    [DispId(5)]
    bool RoundRectangle { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [param: In] set; }

    [DispId(6)]
    EShapeStyle Style { [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(7)]
    IStrings Text { [DispId(7), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(8)]
    bool Transparent { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(9)]
    double X0 { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] [param: In] set; }

    [DispId(10)]
    double X1 { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [DispId(10), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(11)]
    EShapeXYStyle XYStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] [param: In] set; }

    [DispId(12)]
    double Y0 { [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] [param: In] set; }

    [DispId(13)]
    double Y1 { [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] get; [DispId(13), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    /// <summary>
    /// FileName travels as a BSTR; a failing result from the native call surfaces as an exception
    /// in managed code.
    /// </summary>
    [DispId(14)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ShapeImageLoad([In] [MarshalAs(UnmanagedType.BStr)] string FileName);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(15)]
    void ShapeImageClear();

    [DispId(16)]
    ETeeVertAlign VertAlign { [DispId(16), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(16), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(17)]
    IGradient Gradient { [DispId(17), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
  }
}
