/*
 * Declares a COM preview-panel control for managed callers. Charts can be handed in either as a
 * COM chart interface or as a plain integer, while repainting and page printing are forwarded to
 * the native object by dispatch id. Its events come back through the named source interface.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("1FDB3FEB-A12B-4A8F-9BA7-CC342949D9AF"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ComSourceInterfaces("TeeChart.ITeePreviewPanelEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    public partial class TeePreviewPanelClass : ITeePreviewPanel, TeePreviewPanel, ITeePreviewPanelEvents_Event
    {
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(12)]
        public virtual extern void Repaint();
        /// <summary>
        /// The chart crosses to COM as an interface pointer, not as a value, because of the
        /// Interface marshalling.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddChart([In, MarshalAs(UnmanagedType.Interface)] TChart Value);
        [DispId(0x12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PrintPage();
        /// <summary>
        /// Unlike AddChart, this takes a plain int passed by value; 0x10 is dispatch id 16.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddChartLink([In] int Value);
    }
}
