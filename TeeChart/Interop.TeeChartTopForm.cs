/*
 * Declares a creatable COM control class whose only shown member, AboutBox, has no managed body;
 * the runtime forwards calls to the native object, and events arrive through the named source
 * interface.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), Guid("B6C10532-FB89-11D4-93C9-006008A7EED4"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("TeeChart.ITeeCommanderEvents\0\0")]
    public partial class TeeCommanderClass : ITeeCommander, TeeCommander, ITeeCommanderEvents_Event
    {
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
    }
}
