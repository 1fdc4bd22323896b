/*
 * Declares the dual COM interface for line-style series options on a chart object outside the
 * runtime. It names no base interface. Each member is forwarded to the COM object, either by
 * vtable slot in declaration order or by DispId in late binding. Drawing parts such as the
 * pointer, pens and brush are returned as interface references with no setter, while flags and
 * sizes are value properties that can be set.
 */
namespace TeeChart
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The value 0x1040 marks the interface as dual and dispatchable. The Guid must equal the type
    /// library's interface ID, or the cast throws InvalidCastException.
    /// </summary>
    [TypeLibType((short) 0x1040)]
    [Guid("B6C104BE-FB89-11D4-93C9-006008A7EED4")]
    [ComImport]
    public interface ICustomSeries
    {
        [DispId(1)]
        IPointer Pointer { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(2)]
        bool Stairs { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] set; }
        [DispId(3)]
        bool InvertedStairs { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] set; }
        [DispId(4)]
        IPen LinePen { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// LineBrush holds only an EBrushStyle enum value and has a setter, while Brush under
        /// DispId 9 returns an IBrush object through a getter alone; the two are separate members.
        /// </summary>
        [DispId(5)]
        EBrushStyle LineBrush { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] set; }
        [DispId(6)]
        bool ClickableLine { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] set; }
        /// <summary>
        /// The DispIds here run 0x4c, 0x49, 9, 0x51, 7 and 0x52 in declaration order. Moving
        /// members to sort them would shift vtable slots even though late-bound calls would still
        /// work.
        /// </summary>
        [DispId(0x4c)]
        int LineHeight { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x4c)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x4c)] set; }
        [DispId(0x49)]
        bool Dark3D { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x49)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x49)] set; }
        [DispId(9)]
        IBrush Brush { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x51)]
        bool ColorEachLine { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x51)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x51)] set; }
        [DispId(7)]
        IPen Outline { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Transparency carries DispId 0x52 here but 0x73 on ICustomPolarSeries. A DispId only
        /// identifies a member within its own interface.
        /// </summary>
        [DispId(0x52)]
        int Transparency { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x52)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x52)] set; }
    }
}
