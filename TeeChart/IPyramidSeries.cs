/*
 * Declares the COM dual interface for the pyramid series, with a single int property that can be
 * read and set by vtable or by DispId 1.
 */
namespace TeeChart {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// IPyramidSeries - Automation Interface.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("FDB6AE9B-AE83-4CC3-AC6D-03CF0E133867")]
    public interface IPyramidSeries {
        
        /// <summary>
        /// Getter and setter share DispId 1, and the setter marshals the int in only.
        /// </summary>
        [DispId(1)]
        int SizePercent {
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
