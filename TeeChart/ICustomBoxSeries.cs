/*
 * Declares the dual COM interface for box-series options, extending IPointSeries, with every
 * member forwarded to the COM object by vtable slot or by DispId. Five members return IPointer or
 * IPen with only a getter, so those references can be read but not replaced, while the remaining
 * members are value properties that have a setter.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("9DF3ED1F-13B7-4A7E-803E-D4BB0C7E5900")]
    [TypeLibType((short) 0x1040)]
    [ComImport]
    public interface ICustomBoxSeries : IPointSeries
    {
        /// <summary>
        /// Pointer, ExtrOut, MildOut and Box all return IPointer. In late-bound calls, the DispId,
        /// not the name, tells the COM object which one is meant.
        /// </summary>
        [DispId(1)]
        IPointer Pointer { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(2)]
        bool Dark3D { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] set; }
        [DispId(13)]
        IPointer ExtrOut { [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(14)]
        IPen MedianPen { [MethodImpl(MethodImplOptions.InternalCall), DispId(14)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(15)]
        IPointer MildOut { [MethodImpl(MethodImplOptions.InternalCall), DispId(15)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Position and WhiskerLength are plain doubles passed by value in both directions.
        /// </summary>
        [DispId(0x10)]
        double Position { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10)] set; }
        [DispId(0x11)]
        double WhiskerLength { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x11)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x11)] set; }
        [DispId(0x12)]
        IPen WhiskerPen { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x13)]
        IPointer Box { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
