/*
 * Declares a COM interface extending ICircledSeries with settable radii, rotation angle, color and
 * label flags, read-only center and circle size values, pens, fonts, value lists and a pointer
 * object, and two conversions between an angle with radii and integer coordinates. Every member is
 * forwarded through the native vtable, and late-bound callers reach it by DispId.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  [TypeLibType(4160)]
  [Guid("69A3C18D-728E-47B5-9144-7C58B59AA42D")]
  [ComImport]
  public interface ISmithSeries : ICircledSeries
  {
    [DispId(1)]
    int XRadius { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(2)]
    int YRadius { [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    /// <summary>
    /// XCenter, YCenter, CircleWidth and CircleHeight have getters only, so they can be read but
    /// not assigned through this interface.
    /// </summary>
    [DispId(4)]
    int XCenter { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; }

    [DispId(5)]
    int YCenter { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] get; }

    [DispId(6)]
    int CircleWidth { [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] get; }

    [DispId(7)]
    int CircleHeight { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; }

    /// <summary>
    /// ComAliasName marks the uint as an OLE_COLOR so type-library tools keep that type; the value
    /// itself travels as a plain 32-bit unsigned integer.
    /// </summary>
    [DispId(8)]
    [ComAliasName("stdole.OLE_COLOR")]
    uint CircleBackColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

    [DispId(9)]
    bool Circled { [DispId(9), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] [param: In] set; }

    [DispId(10)]
    int RotationAngle { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [DispId(10), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    /// <summary>
    /// AngleToPoint returns TeePoint2D with no MarshalAs attribute, so the default marshalling for
    /// that type applies.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(11)]
    TeePoint2D AngleToPoint([In] double Angle, [In] double AXRadius, [In] double AYRadius);

    /// <summary>
    /// PointToAngle takes integer coordinates while AngleToPoint takes doubles, so a round trip
    /// passes through different numeric types.
    /// </summary>
    [DispId(12)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    double PointToAngle([In] int XCoord, [In] int YCoord);

    /// <summary>
    /// CCirclePen and CirclePen carry DispIds 21 and 22 yet sit before DispId 13; vtable slots
    /// follow declaration order, not DispId order, so moving them would misalign early-bound calls.
    /// </summary>
    [DispId(21)]
    IPen CCirclePen { [DispId(21), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(22)]
    IPen CirclePen { [DispId(22), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(13)]
    bool CLabels { [DispId(13), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] [param: In] set; }

    [DispId(14)]
    ITeeFont CLabelsFont { [DispId(14), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(15)]
    IValueList ResistenceValues { [MethodImpl(MethodImplOptions.InternalCall), DispId(15)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(16)]
    IValueList ReactanceValues { [MethodImpl(MethodImplOptions.InternalCall), DispId(16)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(17)]
    IPointer Pointer { [DispId(17), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(18)]
    IPen RCirclePen { [MethodImpl(MethodImplOptions.InternalCall), DispId(18)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(19)]
    bool RLabels { [MethodImpl(MethodImplOptions.InternalCall), DispId(19)] get; [DispId(19), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(20)]
    ITeeFont RLabelsFont { [DispId(20), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
  }
}
