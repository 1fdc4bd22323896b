/*
 * Declares how .NET code sees a COM Bezier line series, covering its line, fill, pointer and curve
 * settings. It derives from ICustomSeries and declares fourteen properties and no methods, each
 * forwarded to the component through InternalCall accessors. Four of them (Pointer, LinePen,
 * Brush, Outline) are get-only and hand back COM interface objects that callers adjust in place.
 * The rest are value properties, with bools, ints and enums marshaled by value, and their order
 * fixes the vtable slots while each DispId serves late binding.
 */
namespace TeeChart {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport ties the interface to a COM type. Casting a wrapper to IBezierSeries runs
    /// QueryInterface with the GUID below, and a wrong GUID makes that cast fail.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("B6C10504-FB89-11D4-93C9-006008A7EED4")]
    public interface IBezierSeries : ICustomSeries {
        /// <summary>
        /// Pointer is get-only and returned as a wrapped COM interface, so there is no setter for
        /// replacing the pointer object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        IPointer Pointer {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Stairs and InvertedStairs (next) are two separate bool properties, set independently
        /// through their own put calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        bool Stairs {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        bool InvertedStairs {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// LinePen is get-only: callers change the returned pen's settings rather than assigning a
        /// new pen.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        IPen LinePen {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// LineBrush is an EBrushStyle enum value, not a brush object, which is why it has a setter
        /// while Brush (DISPID 9) is get-only. The enum marshals as its underlying integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        EBrushStyle LineBrush {
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// ClickableLine is a bool with the usual shared DISPID on property, getter and setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        bool ClickableLine {
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// LineHeight jumps to DISPID 76. Ids are matched to the type library, not to declaration
        /// order, while vtable slots follow declaration order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        int LineHeight {
            [System.Runtime.InteropServices.DispIdAttribute(76)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(76)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Dark3D here uses DISPID 73, so the same name does not imply the same id across
        /// interfaces.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        bool Dark3D {
            [System.Runtime.InteropServices.DispIdAttribute(73)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(73)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Brush is an IBrush object, get-only, and distinct from the LineBrush style value above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        IBrush Brush {
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// ColorEachLine is a bool flag passed by value to the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        bool ColorEachLine {
            [System.Runtime.InteropServices.DispIdAttribute(81)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(81)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Outline is a get-only pen returned as a wrapped COM interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        IPen Outline {
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Transparency is an int with no range in the declaration, so any bounds are up to the
        /// component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        int Transparency {
            [System.Runtime.InteropServices.DispIdAttribute(82)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(82)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// NumBezierPoints is an int. The declaration does not restrict zero or negative values;
        /// any check happens in the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        int NumBezierPoints {
            [System.Runtime.InteropServices.DispIdAttribute(77)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(77)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// BezierStyle is an EBezierStyle enum marshaled as its underlying integer. It is the last
        /// slot, so new members would have to follow it to keep earlier slots in place.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        EBezierStyle BezierStyle {
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
    }
}
