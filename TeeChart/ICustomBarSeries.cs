/*
 * Declares the dual COM interface through which managed code reads and sets bar-series options on
 * a chart object that lives outside the runtime. None of these members runs managed code: the
 * runtime forwards each get, set or method call to the COM object. Callers obtain an
 * ICustomBarSeries by casting a COM series reference, and the runtime then calls through the
 * interface's vtable, while late-bound clients reach the same members by DispId.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The value 0x1040 combines the Dual and Dispatchable TypeLibTypeFlags, so the object must
    /// answer both vtable calls and IDispatch calls. The Guid must equal the interface ID in the
    /// type library, or QueryInterface fails and the cast throws InvalidCastException.
    /// </summary>
    [TypeLibType((short) 0x1040)]
    [Guid("B6C104CA-FB89-11D4-93C9-006008A7EED4")]
    [ComImport]
    public interface ICustomBarSeries
    {
        /// <summary>
        /// Vtable slots follow declaration order, not DispId: MultiBar is 20 and StackGroup near
        /// the end is 2. Inserting, removing or reordering members shifts every later slot and
        /// breaks early-bound calls even when every DispId stays the same.
        /// </summary>
        [DispId(20)]
        EMultiBar MultiBar { [MethodImpl(MethodImplOptions.InternalCall), DispId(20)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(20)] set; }
        /// <summary>
        /// DispId 21 on the property and 0x15 on its accessors are the same number written in
        /// decimal and in hex.
        /// </summary>
        [DispId(21)]
        bool AutoMarkPosition { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15)] set; }
        /// <summary>
        /// Only a getter is declared, so the brush reference cannot be replaced through this
        /// interface; the return is marshaled as an interface pointer.
        /// </summary>
        [DispId(0x16)]
        IBrush BarBrush { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x16)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x17)]
        IPen BarPen { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x17)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x18)]
        EBarStyle BarStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x18)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x18)] set; }
        [DispId(0x19)]
        int BarWidthPercent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x19)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x19)] set; }
        [DispId(0x1a)]
        bool Dark3D { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1a)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1a)] set; }
        [DispId(0x1b)]
        int OffsetPercent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1b)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1b)] set; }
        [DispId(0x1c)]
        bool SideMargins { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1c)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1c)] set; }
        [DispId(0x1d)]
        bool UseOrigin { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1d)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1d)] set; }
        [DispId(30)]
        double Origin { [MethodImpl(MethodImplOptions.InternalCall), DispId(30)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(30)] set; }
        /// <summary>
        /// Both the index argument and the result are plain 32-bit integers passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1f)]
        int GetOriginPos([In] int SomeValueIndex);
        [DispId(0x20)]
        bool AutoBarSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x20)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x20)] set; }
        /// <summary>
        /// FileName is marshaled as a BSTR; BarImageClear takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x21)]
        void BarImageLoad([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22)]
        void BarImageClear();
        [DispId(45)]
        IGradient Gradient { [MethodImpl(MethodImplOptions.InternalCall), DispId(45)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(2)]
        int StackGroup { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] set; }
        [DispId(0x6f)]
        int ConePercent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6f)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6f)] set; }
    }
}
