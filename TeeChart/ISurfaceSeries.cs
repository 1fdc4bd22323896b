/*
 * Declares the COM-imported surface series contract, which extends the 3D grid series interface
 * with Z data, palette coloring and grid drawing flags. Every member is an InternalCall, so the
 * external COM component does the work and the managed side only marshals arguments. Colors cross
 * as uint values aliased to OLE_COLOR. Arrays and loosely typed values cross as VARIANT objects.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
    [Guid("B6C10508-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(4160)]
    [ComImport]
    public interface ISurfaceSeries : ICustom3DGridSeries
    {
        /// <summary>
        /// Adds one point from X, Y and Z coordinates plus a BSTR label and an OLE_COLOR, and
        /// returns the int the component reports.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddXYZ([In] double AX, [In] double AY, [In] double AZ, [MarshalAs(UnmanagedType.BStr), In] string AXLabel, [ComAliasName("stdole.OLE_COLOR"), In] uint Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        double MaxZValue();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        double MinZValue();

        [DispId(9)]
        int TimesZOrder { [DispId(9)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(9)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(13)]
        IValueList ZValues { [DispId(13)] [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// This indexer is named ZValue and uses dispatch ID 5 to read or write one Z value by
        /// index, while ZValues at ID 13 hands back the whole list as an IValueList.
        /// </summary>
        [DispId(5)]
        [IndexerName("ZValue")]
        double this[[In] int Index] { [DispId(5)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(5)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        /// <summary>
        /// Brush is get-only, so callers change fill settings through the returned IBrush and
        /// cannot replace it; Pen and SideBrush follow the same pattern.
        /// </summary>
        [DispId(131)]
        IBrush Brush { [DispId(131)] [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(134)]
        IPen Pen { [DispId(134)] [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Each argument travels as a VARIANT, so a managed array is marshaled as a SAFEARRAY
        /// inside it; the three arrays are passed side by side with no managed length check.
        /// </summary>
        [DispId(135)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddArrayXYZ([MarshalAs(UnmanagedType.Struct), In] object XArray, [MarshalAs(UnmanagedType.Struct), In] object YArray, [MarshalAs(UnmanagedType.Struct), In] object ZArray);

        /// <summary>
        /// Adds one palette entry that pairs a double value with an OLE_COLOR and returns an int
        /// from the component.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddPalette([In] double Value, [ComAliasName("stdole.OLE_COLOR"), In] uint Color);

        /// <summary>
        /// This value is an OLE_COLOR held in a uint, so convert a System.Drawing.Color first, for
        /// example with ColorTranslator.ToOle; EndColor and MidColor work the same way.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(10)]
        uint StartColor { [DispId(10)] [MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(10)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(4)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint EndColor { [DispId(4)] [MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(4)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(8)]
        int PaletteSteps { [DispId(8)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(8)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(12)]
        bool UsePalette { [DispId(12)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(12)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(11)]
        bool UseColorRange { [DispId(11)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(11)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ClearPalette();

        /// <summary>
        /// NumSteps goes to the component as is, with no range check on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19)]
        void CreateDefaultPalette([In] int NumSteps);

        /// <summary>
        /// Returns the OLE_COLOR that the component maps to the value Y.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint GetSurfacePaletteColor([In] double Y);

        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(33)]
        uint MidColor { [DispId(33)] [MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(33)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] [param: ComAliasName("stdole.OLE_COLOR")] set; }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34)]
        void CreateRangePalette();

        [DispId(35)]
        EPaletteStyle PaletteStyle { [DispId(35)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(35)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        /// <summary>
        /// NumXValues and NumZValues are plain int properties with no managed bounds check on
        /// assignment.
        /// </summary>
        [DispId(6)]
        int NumXValues { [DispId(6)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(6)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(7)]
        int NumZValues { [DispId(7)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(7)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        /// <summary>
        /// X and Z here are integer grid indices, not coordinates; the result is the double the
        /// component holds at that cell.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double GetXZValue([In] int X, [In] int Z);

        [DispId(313)]
        bool IrregularGrid { [DispId(313)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(313)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(132)]
        bool DotFrame { [DispId(132)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(132)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(20)]
        bool WireFrame { [DispId(20)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(20)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(3)]
        IBrush SideBrush { [DispId(3)] [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(21)]
        bool SmoothPalette { [DispId(21)] [MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(21)] [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
    }
}
