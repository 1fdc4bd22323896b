/*
 * Declares a creatable COM previewer control whose extern members carry no managed body; each call
 * is forwarded by the runtime to the COM object through its dispatch id.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), Guid("B6C10531-FB89-11D4-93C9-006008A7EED4")]
    public partial class TeePreviewerClass : ITeePreviewer, TeePreviewer
    {
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowPreview();
    }
}
