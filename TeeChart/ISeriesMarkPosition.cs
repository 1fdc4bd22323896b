/*
 * Declares a COM interface for one mark's position: three read-only point objects plus settable
 * Custom, Height and Width values. The runtime supplies each member through the native object's
 * vtable, and the DispId values serve late-bound callers.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  /// <summary>
  /// Flags 4160 combine dual (64) and dispatchable (4096), so members are callable both through the
  /// vtable and through IDispatch.
  /// </summary>
  [TypeLibType(4160)]
  [ComImport]
  [Guid("B6C1050A-FB89-11D4-93C9-006008A7EED4")]
  public interface ISeriesMarkPosition
  {
    [DispId(1)]
    ITeePoint2D ArrowFrom { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(2)]
    ITeePoint2D ArrowTo { [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(3)]
    bool Custom { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(4)]
    int Height { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    [DispId(5)]
    ITeePoint2D LeftTop { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(6)]
    int Width { [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
  }
}
