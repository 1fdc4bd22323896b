/*
 * Wraps a creatable COM list-box control; calls are forwarded by dispatch id, and its events come
 * through the source interface named in the attribute, whose double null ends that list.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ComSourceInterfaces("TeeChart.ITeeListBoxEvents\0\0"), Guid("B6C1052D-FB89-11D4-93C9-006008A7EED4")]
    public partial class TeeListBoxClass : ITeeListBox, TeeListBox, ITeeListBoxEvents_Event
    {
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
        /// <summary>
        /// The runtime supplies the body and invokes COM member 2 on the native object.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateSeries();
    }
}
