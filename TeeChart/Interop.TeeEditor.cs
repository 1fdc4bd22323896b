/*
 * Exposes a creatable COM control to managed code; each extern member has no managed body, so the
 * runtime routes each call to the COM object by the member's dispatch id.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ClassInterface(ClassInterfaceType.None), Guid("B6C10530-FB89-11D4-93C9-006008A7EED4")]
    public partial class TeeEditorClass : ITeeEditor, TeeEditor
    {
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern void ShowEditor();
    }
}
