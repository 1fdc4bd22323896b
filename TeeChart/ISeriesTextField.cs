/*
 * Declares a COM interface with a settable integer FieldIndex and string FieldName, both read and
 * written through the object's vtable.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  [TypeLibType(4160)]
  [Guid("4061F8F7-1D1C-11D5-9401-006008A7EED4")]
  [ComImport]
  public interface ISeriesTextField
  {
    [DispId(1)]
    int FieldIndex { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

    /// <summary>
    /// Strings cross the boundary as BSTRs in both directions.
    /// </summary>
    [DispId(2)]
    string FieldName { [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
  }
}
