/*
 * Declares the COM dual interface for the RMS function, with a single bool property that is
 * reached through the COM wrapper by vtable or by DispId 1.
 */
namespace TeeChart {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// IRMSFunction - Automation Interface.
    /// </summary>
    [ComImport]
    [Guid("662C9054-0898-4F09-881E-5ABB47978FB6")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IRMSFunction {
        
        /// <summary>
        /// A bool read-write property; the getter and setter share DispId 1, and the setter passes
        /// its value one way, in only.
        /// </summary>
        [DispId(1)]
        bool Complete {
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
