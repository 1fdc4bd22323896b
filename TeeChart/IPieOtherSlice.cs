/*
 * Declares the COM interface for the pie's grouped "other" slice, exposing its style, label text
 * and value as read-write properties whose accessors the runtime forwards to the native object.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Flags value 4160 combines FDispatchable (0x1000) and FDual (0x40), so callers may bind
    /// through the vtable or late through IDispatch with the DispId values. Declaration order fixes
    /// the vtable slots, so members must not be reordered.
    /// </summary>
    [ComImport()]
    [Guid("B6C104ED-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(((short)(4160)))]
    public interface IPieOtherSlice
    {
        [DispId(1)]
        EPieOtherStyle Style
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            set;
        }
        
        [DispId(2)]
        string Text
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(3)]
        double Value
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.R8)]
            [DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.R8)]
            set;
        }
    }
}
