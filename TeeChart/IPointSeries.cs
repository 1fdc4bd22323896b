/*
 * Declares the COM interface of a point series with a read-only pointer object and a read-write
 * Dark3D flag. Unlike the other series interfaces here, it derives from no base interface, so it
 * exposes only these two members.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    [ComImport()]
    [TypeLibType(((short)(4160)))]
    [Guid("B6C104C0-FB89-11D4-93C9-006008A7EED4")]
    public interface IPointSeries
    {
        [DispId(1)]
        IPointer Pointer
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1)]
            get;
        }
        
        /// <summary>
        /// Dark3D has DispId 2 here but 24 on IPieSeries, because DispIds are only unique within
        /// one interface.
        /// </summary>
        [DispId(2)]
        bool Dark3D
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
    }
}
