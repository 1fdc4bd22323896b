/*
 * Declares how .NET code sees a COM bar series object that has a join pen as well as the usual bar
 * settings, so managed callers can drive the component through a runtime callable wrapper.
 * IBarJoinSeries repeats every member IBarSeries declares, in the same order and with the same
 * DISPIDs, and then adds JoinPen at the end. COM interop does not copy base-interface members into
 * a derived ComImport interface's vtable, so the repeated declarations keep early-bound calls on
 * the right slots. No accessor or method has a managed body: InternalCall hands each call to the
 * runtime, which forwards it to the COM object.
 */
namespace TeeChart {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport marks the interface as defined by COM, so instances are only obtained as wrappers
    /// around existing COM objects. Casting such a wrapper to this type runs QueryInterface with
    /// the GUID two lines below. If that GUID is changed, the cast throws InvalidCastException.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("DA944291-24C8-4956-BEE4-3129A675A49C")]
    public interface IBarJoinSeries : IBarSeries {
        /// <summary>
        /// DISPID 20 appears on the property and on both accessors. Late-bound callers
        /// (IDispatch::Invoke) use one id and choose get or put by a flag, so all three attributes
        /// must carry the same number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        EMultiBar MultiBar {
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // In on the setter's value marshals it from caller to component only; nothing is
            // copied back into the managed argument.
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// AutoMarkPosition is a plain bool that is read and written through the component. The
        /// declaration puts no constraint on it.
        /// </summary>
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
        /// BarBrush has only a getter. Callers can read the returned brush object and set its
        /// properties, but this interface gives no way to assign a different brush.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        IBrush BarBrush {
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// BarPen, like BarBrush, is get-only and is returned as a wrapped COM interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        IPen BarPen {
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// EBarStyle crosses the COM boundary as its underlying integer. A value outside the enum's
        /// named members can still be assigned from C#, and the declaration does not reject it.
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
        /// BarWidthPercent is independent of BarWidth (DISPID 40, further down); each is its own
        /// int property. Neither declaration sets a range, so any limits are applied inside the
        /// component.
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
        /// OffsetPercent is another unconstrained int, marshaled by value in both directions of the
        /// get/put pair.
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
        /// UseOrigin and Origin (next) are two separate properties, so changing both takes two COM
        /// calls.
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
        /// Origin is a double. It is marshaled by value, so reading it gives a snapshot, not a live
        /// reference.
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
        /// GetOriginPos is a method rather than an indexed property. It takes one int index marked
        /// In and returns an int from the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetOriginPos([System.Runtime.InteropServices.In()] int SomeValueIndex);
        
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
        /// FileName is marshaled as a BSTR before the component receives it, so the component, not
        /// managed code, resolves and opens the path.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarImageLoad([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// BarImageClear takes no arguments and uses DISPID 34, right after BarImageLoad's 33.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarImageClear();
        
        /// <summary>
        /// Gradient jumps to DISPID 45 after 34. DISPIDs need not be contiguous, but each must be
        /// unique within the interface and match the component's type library.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        IGradient Gradient {
            [System.Runtime.InteropServices.DispIdAttribute(45)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// StackGroup carries DISPID 2 even though it sits near the end. Declaration order fixes
        /// the vtable slot, while the DISPID serves late binding, so moving this member breaks
        /// early-bound calls even if its DISPID is kept.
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
        /// ConePercent uses DISPID 111, and like the other percent properties it has no range in
        /// the declaration.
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
        /// BarWidth (DISPID 40) comes after ConePercent here, and that order must be kept for the
        /// vtable layout.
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
        
        /// <summary>
        /// JoinPen is the only member IBarSeries lacks. Placed last, it leaves the repeated members
        /// in the same slots they have in IBarSeries; anything inserted above it would shift them.
        /// Its DISPID 1 clashes with no other id in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        IPen JoinPen {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
    }
}
