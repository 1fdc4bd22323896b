/*
 * Declares the managed view of a COM waterfall series, whose points carry X, Y and Z values.
 * Points are added with AddXYZ or AddArrayXYZ and read back through ZValues, the ZValue indexer or
 * GetXZValue(X, Z). Colours come either from a palette built with AddPalette, CreateDefaultPalette
 * or CreateRangePalette, or from start, middle and end colours. Every member is an InternalCall,
 * so all of this work happens in the COM object, and this interface only fixes signatures,
 * marshalling and dispatch IDs.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport binds this interface to the COM object by this IID. A ComImport interface gets no
    /// vtable slots from its base ISurfaceSeries, so the slots it exposes are exactly the members
    /// declared below, in this order. Adding or moving a member shifts every later slot.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("4CC67466-2A11-45C6-924E-15E8B9F6B780")]
    [TypeLibTypeAttribute((short)4160)]
    public interface IWaterfallSeries : TeeChart.ISurfaceSeries {
        
        /// <summary>
        /// AX, AY and AZ pass as doubles and AXLabel is marshalled as a BSTR. Value is an OLE_COLOR
        /// in a uint, so a caller passing red writes 0x000000FF. The int result is returned exactly
        /// as the COM method produces it.
        /// </summary>
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int AddXYZ([InAttribute()] double AX, [InAttribute()] double AY, [InAttribute()] double AZ, [InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string AXLabel, [InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Value) ;
        
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double MaxZValue() ;
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double MinZValue() ;
        
        [DispIdAttribute(9)]
        int TimesZOrder {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(9)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(9)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(13)]
        TeeChart.IValueList ZValues {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(13)]
            get;
        }
        
        /// <summary>
        /// IndexerName gives this C# indexer the metadata name ZValue. C# code writes series[i],
        /// while the COM side sees the ZValue property under dispatch ID 5. Index is passed in
        /// only.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerNameAttribute("ZValue")]
        [DispIdAttribute(5)]
        double this[[InAttribute()] int Index] {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(5)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(5)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Brush and Pen use dispatch IDs 131 and 134, apart from the small numbers of the palette
        /// members. Both are read-only and return interface wrappers.
        /// </summary>
        [DispIdAttribute(131)]
        TeeChart.IBrush Brush {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(131)]
            get;
        }
        
        [DispIdAttribute(134)]
        TeeChart.IPen Pen {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(134)]
            get;
        }
        
        /// <summary>
        /// Each array argument is typed object and marshalled as UnmanagedType.Struct, which means
        /// a VARIANT. A managed double[] therefore reaches the COM method as a VARIANT holding a
        /// SAFEARRAY of doubles.
        /// </summary>
        [DispIdAttribute(135)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddArrayXYZ([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] object XArray, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] object YArray, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] object ZArray) ;
        
        [DispIdAttribute(17)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int AddPalette([InAttribute()] double Value, [InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Color) ;
        
        /// <summary>
        /// StartColor, MidColor and EndColor are OLE_COLOR values carried as uint. Their dispatch
        /// IDs (10, 33 and 4) do not follow declaration order, and late-bound callers rely on these
        /// exact numbers.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispIdAttribute(10)]
        uint StartColor {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispIdAttribute(10)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(10)]
            [param: InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispIdAttribute(4)]
        uint EndColor {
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
        
        [DispIdAttribute(8)]
        int PaletteSteps {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(8)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(8)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(12)]
        bool UsePalette {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(12)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(12)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(11)]
        bool UseColorRange {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(11)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(11)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(18)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ClearPalette() ;
        
        [DispIdAttribute(19)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void CreateDefaultPalette([InAttribute()] int NumSteps) ;
        
        /// <summary>
        /// GetSurfacePaletteColor takes a Y value as a double and returns an OLE_COLOR as a uint,
        /// in the same RGB layout as the colour setters. Its result can therefore be assigned
        /// directly to StartColor or EndColor.
        /// </summary>
        [DispIdAttribute(16)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint GetSurfacePaletteColor([InAttribute()] double Y) ;
        
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispIdAttribute(33)]
        uint MidColor {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispIdAttribute(33)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(33)]
            [param: InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [DispIdAttribute(34)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void CreateRangePalette() ;
        
        [DispIdAttribute(35)]
        TeeChart.EPaletteStyle PaletteStyle {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(35)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(35)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(6)]
        int NumXValues {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(6)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(6)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(7)]
        int NumZValues {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(7)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(7)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// X comes before Z, and both are ints, so swapping the arguments still compiles. The
        /// caller must keep the order right.
        /// </summary>
        [DispIdAttribute(15)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double GetXZValue([InAttribute()] int X, [InAttribute()] int Z) ;
        
        /// <summary>
        /// IrregularGrid uses dispatch ID 313 and DotFrame uses 132, while nearby members use small
        /// IDs. These numbers come from the type library and must not be renumbered to match
        /// declaration order.
        /// </summary>
        [DispIdAttribute(313)]
        bool IrregularGrid {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(313)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(313)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(132)]
        bool DotFrame {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(132)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(132)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(20)]
        bool WireFrame {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(20)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(20)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// SideBrush, like Brush, Pen and WaterLines, has only a getter. A caller adjusts the
        /// properties of the returned wrapper instead of assigning a new object.
        /// </summary>
        [DispIdAttribute(3)]
        TeeChart.IBrush SideBrush {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(3)]
            get;
        }
        
        [DispIdAttribute(21)]
        bool SmoothPalette {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(21)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(21)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(22)]
        bool Waterfall {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(22)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(22)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// WaterLines returns an IPen wrapper marshalled as an interface pointer under dispatch ID
        /// 23. It is the last slot this interface declares.
        /// </summary>
        [DispIdAttribute(23)]
        TeeChart.IPen WaterLines {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [DispIdAttribute(23)]
            get;
        }
    }
}
