/*
 * Groups the bottom, left, back and right wall objects behind one COM interface, together with a
 * visibility flag and a background colour. The walls have only getters, and each returns an IWall
 * wrapper. A caller therefore configures a wall by setting properties on the returned wrapper.
 * Every accessor is an InternalCall forwarded to the COM object.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImportAttribute()]
    [GuidAttribute("B6C104A7-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibTypeAttribute((short)4160)]
    public interface IWalls {
        
        /// <summary>
        /// The wall getters use dispatch IDs 1, 2, 5 and 6, and Visible and BackColor take 3 and 4.
        /// These IDs serve late binding, while declaration order alone decides the vtable slots, so
        /// neither may be changed to match the other.
        /// </summary>
        [DispIdAttribute(1)]
        TeeChart.IWall Bottom {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(1)]
            get;
        }
        
        [DispIdAttribute(2)]
        TeeChart.IWall Left {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(2)]
            get;
        }
        
        [DispIdAttribute(3)]
        bool Visible {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// BackColor is an OLE_COLOR packed into a uint with red in the low byte, so 0x00FFFFFF is
        /// white.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispIdAttribute(4)]
        uint BackColor {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispIdAttribute(4)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(4)]
            [param: InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [DispIdAttribute(5)]
        TeeChart.IWall Back {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(5)]
            get;
        }
        
        [DispIdAttribute(6)]
        TeeChart.IWall Right {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(6)]
            get;
        }
    }
}
