/*
 * COM collection of ISeriesTextField items: an integer indexer, a read-only Count, and Clear and
 * Delete, each forwarded to the native object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  [TypeLibType(4160)]
  [Guid("4061F8F5-1D1C-11D5-9401-006008A7EED4")]
  [ComImport]
  public interface ISeriesTextFields
  {
    [IndexerName("Items")]
    [DispId(1)]
    ISeriesTextField this[[In] int Index] { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(2)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Clear();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(3)]
    void Delete([In] int Index);

    /// <summary>
    /// Count has no setter, so callers cannot change it through this interface.
    /// </summary>
    [DispId(4)]
    int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; }
  }
}
