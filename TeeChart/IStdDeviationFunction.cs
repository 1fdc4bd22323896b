/*
 * COM interface exposing one boolean Complete property, readable and writable through the native
 * vtable or DispId 1.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  [TypeLibType(4160)]
  [Guid("B6C1050E-FB89-11D4-93C9-006008A7EED4")]
  [ComImport]
  public interface IStdDeviationFunction
  {
    [DispId(1)]
    bool Complete { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
  }
}
