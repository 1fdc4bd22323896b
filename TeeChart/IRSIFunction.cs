/*
 * Declares the COM dual interface for the RSI function, with one property of enum type ERSIStyle
 * that can be read and set through the COM wrapper.
 */
namespace TeeChart {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// IRSIFunction - Automation Interface.
    /// </summary>
    [ComImport]
    [Guid("B6C10510-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IRSIFunction {
        /// <summary>
        /// The ERSIStyle value crosses the boundary as its underlying integer, and the getter and
        /// setter share DispId 1.
        /// </summary>
        [DispId(1)]
        ERSIStyle Style {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            set;
        }
    }
}
