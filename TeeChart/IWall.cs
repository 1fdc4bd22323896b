/*
 * Declares the managed view of a COM wall object whose colour, size, visibility and transparency a
 * .NET caller reads or sets. Every accessor is an InternalCall with no managed body, so each get
 * or set is forwarded to the COM object behind the wrapper. The brush, pen and gradient come back
 * as further interface wrappers.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport binds this interface to an existing COM object through the IID in the Guid
    /// attribute, so that GUID must match the type library. The flag value 4160 combines
    /// TypeLibTypeFlags.FDual (64) and FDispatchable (4096), so the interface can be called through
    /// its vtable or through IDispatch.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B6C104A6-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibTypeAttribute((short)4160)]
    public interface IWall {
        
        /// <summary>
        /// Keep the members in this order. For a ComImport interface the declaration order fixes
        /// the vtable slots, so inserting or moving a member sends early-bound calls to the wrong
        /// COM method.
        /// </summary>
        [DispIdAttribute(1)]
        TeeChart.IBrush Brush {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(1)]
            get;
        }
        
        /// <summary>
        /// Color is an OLE_COLOR carried in a uint. A plain RGB value keeps red in the low byte, so
        /// pure red is 0x000000FF and pure blue is 0x00FF0000.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispIdAttribute(2)]
        uint Color {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispIdAttribute(2)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(2)]
            [param: InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [DispIdAttribute(3)]
        TeeChart.IPen Pen {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(3)]
            get;
        }
        
        [DispIdAttribute(4)]
        int Size {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(4)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(4)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(5)]
        bool Transparent {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(5)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(5)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Late-bound callers find each member only by its dispatch ID, so Dark3D must keep 73 even
        /// though its neighbours use small consecutive numbers.
        /// </summary>
        [DispIdAttribute(73)]
        bool Dark3D {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(73)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(73)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(6)]
        TeeChart.IGradient Gradient {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(6)]
            get;
        }
        
        [DispIdAttribute(7)]
        bool Visible {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(7)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(7)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(8)]
        int Transparency {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(8)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(8)]
            [param: InAttribute()]
            set;
        }
    }
}
