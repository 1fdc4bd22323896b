/*
 * Declares how .NET code sees a COM Bollinger function object: a double deviation, a bool
 * exponential flag and a get-only lower band series. It lists no base interface, and each accessor
 * is an InternalCall forwarded to the component by the runtime.
 */
namespace TeeChart {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with the GUID below lets a COM object be cast to this interface through
    /// QueryInterface. The order of these attributes does not matter.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2DCBF4FF-BEDF-4140-B726-70996BB2B6E6")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IBollingerFunction {
        /// <summary>
        /// Deviation is a double marshaled by value, with no range set by the declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        double Deviation {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Exponential is a bool, read and written through its own get/put pair.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        bool Exponential {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// LowBand is get-only and returned as an ISeries wrapper, so callers can adjust the series
        /// but cannot replace it through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        ISeries LowBand {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
    }
}
