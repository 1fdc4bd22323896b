/*
 * Declares how .NET code sees a COM bar series object: the managed side calls these members, and
 * the runtime forwards each call to the component through a runtime callable wrapper. The
 * interface derives from ICustomBarSeries and declares nineteen members of its own: sixteen
 * properties and three methods. Three of the properties (BarBrush, BarPen, Gradient) are get-only
 * and return COM interface objects, while the rest are value properties with paired get and put.
 * Declaration order sets the vtable slots and each DispId sets the late-bound id, so both must
 * keep matching the component's type library.
 */
namespace TeeChart {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport means this type is never implemented in managed code. A wrapper around a COM
    /// object becomes an IBarSeries through QueryInterface with the GUID below.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("B6C104CB-FB89-11D4-93C9-006008A7EED4")]
    public interface IBarSeries : ICustomBarSeries {
        /// <summary>
        /// The property and both accessors share DISPID 20, because IDispatch tells get from put by
        /// a flag, not by a separate id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        EMultiBar MultiBar {
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // In restricts marshaling of the new value to caller-to-component; the setter sends
            // nothing back.
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        bool AutoMarkPosition {
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// BarBrush is get-only. Managed code can change the returned brush's settings, but it
        /// cannot swap in a different brush object through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        IBrush BarBrush {
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// BarPen follows the same get-only, interface-return pattern as BarBrush.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        IPen BarPen {
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// EBarStyle marshals as its underlying integer. The declaration does not stop an undefined
        /// enum value from being sent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        EBarStyle BarStyle {
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// BarWidthPercent and BarWidth (DISPID 40) are separate int properties. Neither carries a
        /// range here, so any bounds come from the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        int BarWidthPercent {
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        bool Dark3D {
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// OffsetPercent is an int with no bounds in the declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        int OffsetPercent {
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// SideMargins is a bool property read and written through the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        bool SideMargins {
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// UseOrigin is a bool, and Origin (next) holds the double value. They are set with
        /// separate calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        bool UseOrigin {
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Origin is a double marshaled by value, so a read returns a copy of the component's
        /// current value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        double Origin {
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// GetOriginPos is declared as a method because it needs an argument. The int index is
        /// passed In, and the component returns an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetOriginPos([System.Runtime.InteropServices.In()] int SomeValueIndex);
        
        /// <summary>
        /// AutoBarSize is a bool that goes through the same get/put pair pattern as the other
        /// flags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        bool AutoBarSize {
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// FileName crosses to the component as a BSTR, and the component itself handles the file.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarImageLoad([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// BarImageClear takes no arguments; its DISPID 34 follows BarImageLoad's 33.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarImageClear();
        
        /// <summary>
        /// Gradient is get-only and uses DISPID 45. DISPIDs here are unique but not contiguous, and
        /// they must match the type library, not a sequence.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        IGradient Gradient {
            [System.Runtime.InteropServices.DispIdAttribute(45)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// StackGroup has DISPID 2 but sits late in the list. Its vtable slot comes from its
        /// position, so moving it would break early-bound callers even though late binding by
        /// DISPID would still work.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        int StackGroup {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// ConePercent uses DISPID 111 and, like the other percent values, has no declared range.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        int ConePercent {
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// BarWidth is the last member. Derived interfaces that repeat this list must keep it in
        /// this position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        int BarWidth {
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
    }
}
