/*
 * Declares a COM interface for a candle price series. It extends the point-series interface with
 * date, open, high, low and close value lists, drawing options, and a method that adds one candle.
 * The runtime binds it to an existing COM object identified by the GUID. Each member has a DispId,
 * so late-bound IDispatch callers and this early-bound declaration reach the same member, and the
 * COM object implements every accessor.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport means .NET only casts runtime-callable wrappers to this interface and never
    /// implements it. With no InterfaceType attribute the interface defaults to dual, so members
    /// must keep their declared order to match the native vtable.
    /// </summary>
    [ComImport]
    [TypeLibType(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("B6C104DC-FB89-11D4-93C9-006008A7EED4")]
    public interface ICandleSeries : IPointSeries {
        
        /// <summary>
        /// Read-only: the returned interface pointer is wrapped in a runtime-callable wrapper, and
        /// its settings are changed through that object rather than by replacing it.
        /// </summary>
        [DispId(1)]
        IPointer Pointer {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(2)]
        bool Dark3D {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            set;
        }
        
        [DispId(35)]
        ECandleStyle CandleStyle {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(35)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(35)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Passed by value as a plain int; no range is checked on this side, so any limits come
        /// from the COM object.
        /// </summary>
        [DispId(36)]
        int CandleWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(36)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(36)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Getter-only, like the date, high, low and open lists below, so callers reach stored
        /// values through the returned list object but cannot swap the list itself.
        /// </summary>
        [DispId(30)]
        IValueList CloseValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(30)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(31)]
        IValueList DateValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(31)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The colour travels as a 32-bit unsigned integer; the OLE_COLOR alias only records the
        /// type-library type and does not change marshaling.
        /// </summary>
        [DispId(37)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint DownCloseColor {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(37)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(37)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        [DispId(32)]
        IValueList HighValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(32)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(33)]
        IValueList LowValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(33)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(34)]
        IValueList OpenValues {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(34)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(38)]
        bool ShowCloseTick {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(38)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(38)]
            [param: In()]
            set;
        }
        
        [DispId(39)]
        bool ShowOpenTick {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(39)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(39)]
            [param: In()]
            set;
        }
        
        [DispId(40)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint UpCloseColor {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(40)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(40)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// All five arguments are doubles, so swapped arguments still compile. Pass them in date,
        /// open, high, low, close order, which differs from the DispId order of the list properties
        /// (close 30 through open 34). The int result comes from the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(42)]
        int AddCandle([In] double DateValue, [In] double OpenValue, [In] double HighValue, [In] double LowValue, 
                      [In] double CloseValue);
    }
}
