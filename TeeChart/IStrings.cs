/*
 * Declares a COM-imported collection of variant items. No managed bodies exist: each member is an
 * InternalCall, so the interop layer forwards it to the external COM object. Items cross as
 * VARIANT (UnmanagedType.Struct), so callers pass and receive boxed objects.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
    [Guid("B6C1048E-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4160)]
    [ComImport]
    public interface IStrings : IEnumerable
    {
        /// <summary>
        /// Dispatch ID 0 is the COM default member, so a call that names no member lands on this
        /// indexer; in C# the indexer is named ControlDefault.
        /// </summary>
        [IndexerName("ControlDefault")]
        [DispId(0)]
        object this[[In] int Index] { [DispId(0)] [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; [DispId(0)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Struct)] set; }

        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Count();

        /// <summary>
        /// get_Item and set_Item share dispatch ID 2, which makes them a named Item property
        /// separate from the default indexer at ID 0.
        /// </summary>
        [SpecialName]
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Item([In] int Index);

        [SpecialName]
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Item([In] int Index, [MarshalAs(UnmanagedType.Struct), In] object Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void Remove([In] int Index);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        int Add([MarshalAs(UnmanagedType.Struct), In] object AItem);

        /// <summary>
        /// Dispatch ID -4 is the standard COM enumerator slot. The custom marshaler wraps the
        /// returned IEnumVARIANT as a .NET IEnumerator so that foreach works.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
