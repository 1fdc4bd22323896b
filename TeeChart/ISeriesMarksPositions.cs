/*
 * COM collection interface: an int-indexed getter returns ISeriesMarkPosition objects, and
 * Automatic takes an index too.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  [TypeLibType(4160)]
  [ComImport]
  [Guid("B6C10509-FB89-11D4-93C9-006008A7EED4")]
  public interface ISeriesMarksPositions
  {
    /// <summary>
    /// Exposes the indexer as Position to languages that lack indexer syntax.
    /// </summary>
    [IndexerName("Position")]
    [DispId(1)]
    ISeriesMarkPosition this[[In] int Index] { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(2)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Automatic([In] int Index);
  }
}
