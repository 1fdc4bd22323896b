/*
 * Declares managed views of the COM interfaces in the chart control's type library, so .NET code
 * can reach a font object, a grid with its column and row collections, grid and page navigators,
 * an image tool, circle label settings and circular series geometry. Every interface is marked
 * ComImport, so the runtime supplies no member bodies and forwards each call to the COM object
 * behind the reference, which must answer to the interface's GUID. Callers move between objects
 * through returned interfaces: a grid hands out column and row objects, and circle labels hand out
 * a font. Late-bound calls bind through the DispId values. For dual interfaces the declaration
 * order fixes the vtable slots, so members must not be reordered, inserted or removed.
 */
namespace TeeChart {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The interface asscosiated with Interface Id 'B6C104EB-FB89-11D4-93C9-006008A7EED4' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B6C104EB-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IChartFont {
        
        /// <summary>
        /// Read-write font name under dispatch ID 1; the string crosses the COM boundary as a BSTR
        /// in both directions.
        /// </summary>
        [DispIdAttribute(1)]
        string Name {
            // For the getter, the interop marshaler turns the returned BSTR into a managed string.
            // A failing HRESULT from the COM side surfaces as an exception rather than a return
            // value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // The setter's value is marked In, so it is marshaled only toward the COM object and
            // nothing is copied back.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()] [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Integer size under dispatch ID 2, kept apart from Height, which has its own dispatch ID
        /// and slot.
        /// </summary>
        [DispIdAttribute(2)]
        int Size {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Style flags such as this one marshal as COM booleans through the default bool marshaling
        /// for COM interfaces.
        /// </summary>
        [DispIdAttribute(3)]
        bool Bold {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispIdAttribute(4)]
        bool Italic {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispIdAttribute(5)]
        bool Underline {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Dispatch ID 6; the next ID, 7, belongs to Height, which is declared after Color.
        /// </summary>
        [DispIdAttribute(6)]
        bool Strikethrough {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Charset is a 16-bit value, so the C# type must stay short to match the slot's signature.
        /// </summary>
        [DispIdAttribute(8)]
        short Charset {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// OLE_COLOR packs red in the low byte, then green, then blue, so pure red is 0x000000FF
        /// and pure blue is 0x00FF0000. A high byte of 0x80 marks a system color index instead of
        /// an RGB value.
        /// </summary>
        [DispIdAttribute(9)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint Color {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()] [param: ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Height carries dispatch ID 7 but sits after Color (ID 9). Vtable position follows
        /// declaration order, not ID order, so sorting these members by ID would shift every later
        /// slot.
        /// </summary>
        [DispIdAttribute(7)]
        int Height {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Read-only: there is no setter, so assigning it does not compile.
        /// </summary>
        [DispIdAttribute(10)]
        int PixelsPerInch {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id 'FD15F1C9-69D8-4FAE-9A96-DD2E0B88DDD4' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("FD15F1C9-69D8-4FAE-9A96-DD2E0B88DDD4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public partial interface IChartGrid : ITeeLinked {
        
        /// <summary>
        /// Dispatch ID -552 is the standard OLE ID for showing a control's About box, so containers
        /// can invoke it without knowing this interface.
        /// </summary>
        [DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// Takes no arguments and returns nothing; its effect is visible only through later reads
        /// from the grid.
        /// </summary>
        [DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RecalcDimensions();
        
        /// <summary>
        /// A method rather than a property. Each call returns an interface reference wrapped in a
        /// runtime callable wrapper, and per-column widths are read and written through that
        /// object.
        /// </summary>
        [DispIdAttribute(19)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IChartGridCols Cols();
        
        /// <summary>
        /// Counterpart of Cols for rows; row heights are reached through the returned object's
        /// indexer.
        /// </summary>
        [DispIdAttribute(20)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IChartGridRows Rows();
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id '8BFBFAF7-2FAB-4F28-9C7B-08A2D1F157AE' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("8BFBFAF7-2FAB-4F28-9C7B-08A2D1F157AE")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IChartGridCols {
        
        /// <summary>
        /// Read-write integer under dispatch ID 2. Its meaning relative to Count is set by the COM
        /// object, not checked here.
        /// </summary>
        [DispIdAttribute(2)]
        int Col {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Read-only count; no managed bounds check guards the indexer against it.
        /// </summary>
        [DispIdAttribute(3)]
        int Count {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// IndexerName exposes the C# indexer as a property named Widths to other languages and to
        /// reflection. From C#, write cols[i].
        /// </summary>
        [IndexerNameAttribute("Widths")]
        [DispIdAttribute(4)]
        int this[[In()] int Index] {
            // FHidden on both accessors only hides them from type-library browsers. They remain
            // callable through the indexer.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()] [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
            set;
        }
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id '74687F85-2744-11D5-9411-006008A7EED4' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("74687F85-2744-11D5-9411-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IChartGridEvents {
        
        /// <summary>
        /// Declared dispatch-only, so OnClick is invoked purely by dispatch ID 1 and the ID must
        /// stay 1 for calls to reach this method.
        /// </summary>
        [DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnClick();
    }
    
    /// <summary>
    /// Matches OnClick's parameterless void signature. ComVisibleAttribute(false) keeps the
    /// delegate type out of anything exported to COM.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void IChartGridEvents_OnClickEventHandler();
    
    /// <summary>
    /// The interface asscosiated with Interface Id '9A52F188-2664-4615-B199-B9AA9AD22861' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("9A52F188-2664-4615-B199-B9AA9AD22861")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public partial interface IChartGridNavigator {
        
        /// <summary>
        /// On the grid navigator EnableButtons is dispatch ID 3. The page navigator's method of the
        /// same name uses ID 2, so the IDs must not be copied between the two.
        /// </summary>
        [DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EnableButtons();
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id '5253CEBF-921C-4B2A-80D8-C23BE8908900' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("5253CEBF-921C-4B2A-80D8-C23BE8908900")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IChartGridRows {
        
        /// <summary>
        /// Read-write row value under dispatch ID 14; the IDs in this interface are not contiguous
        /// and must match the type library exactly.
        /// </summary>
        [DispIdAttribute(14)]
        int Row {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispIdAttribute(18)]
        int Count {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Exposed to other languages as Heights. Unlike the column Widths indexer, these accessors
        /// are not hidden from browsers.
        /// </summary>
        [IndexerNameAttribute("Heights")]
        [DispIdAttribute(1)]
        int this[[In()] int Index] {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id '235FB755-F8ED-11D4-93C8-006008A7EED4' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("235FB755-F8ED-11D4-93C8-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IChartImageTool : ICustomToolSeries {
        
        /// <summary>
        /// Marshaled as a VARIANT, so the object may hold any value the marshaler can convert, such
        /// as a number, a string or an interface pointer. What the tool accepts is decided on the
        /// COM side.
        /// </summary>
        [DispIdAttribute(14)]
        object Series {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()] [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
        
        /// <summary>
        /// The file name is passed as an In BSTR. Load failures reported through the HRESULT reach
        /// managed callers as exceptions.
        /// </summary>
        [DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ImageLoad([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Takes no input; its effect is left to the COM object.
        /// </summary>
        [DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ImageClear();
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id '32268BD8-C0D1-473D-A13C-65AB4A58397B' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("32268BD8-C0D1-473D-A13C-65AB4A58397B")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public partial interface IChartPageNavigator : ITeeLinked {
        
        /// <summary>
        /// Same standard About-box dispatch ID as on the grid, declared again for this interface's
        /// own vtable.
        /// </summary>
        [DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// Dispatch ID 2 here, unlike the grid navigator's EnableButtons at ID 3.
        /// </summary>
        [DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EnableButtons();
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id 'B6C1050C-FB89-11D4-93C9-006008A7EED4' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B6C1050C-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface ICircleLabels {
        
        /// <summary>
        /// Read-write label visibility at dispatch ID 1 of this interface. IDs are scoped per
        /// interface, so they overlap with IChartFont's without conflict.
        /// </summary>
        [DispIdAttribute(1)]
        bool Visible {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Get-only: the font is changed by setting members on the returned IChartFont object, not
        /// by assigning a new font.
        /// </summary>
        [DispIdAttribute(2)]
        IChartFont Font {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(3)]
        bool Rotated {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Read-write string marshaled as a BSTR in both directions, like IChartFont.Name.
        /// </summary>
        [DispIdAttribute(4)]
        string DegreeSymbol {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()] [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
    }
    
    /// <summary>
    /// The interface asscosiated with Interface Id 'B6C104C3-FB89-11D4-93C9-006008A7EED4' in the typelibrary
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B6C104C3-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface ICircledSeries {
        
        /// <summary>
        /// The radii are separate integers, so X and Y can differ; AngleToPoint takes its own radii
        /// as doubles instead of reading these.
        /// </summary>
        [DispIdAttribute(1)]
        int XRadius {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispIdAttribute(2)]
        int YRadius {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Read-only center coordinates; they have no setters, so they cannot be assigned through
        /// this interface.
        /// </summary>
        [DispIdAttribute(4)]
        int XCenter {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispIdAttribute(5)]
        int YCenter {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Read-only extents reported by the COM object; no relation to XRadius or YRadius is
        /// enforced in managed code.
        /// </summary>
        [DispIdAttribute(6)]
        int CircleWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispIdAttribute(7)]
        int CircleHeight {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Uses the OLE_COLOR encoding described on IChartFont.Color, so 0x00FF0000 is pure blue.
        /// </summary>
        [DispIdAttribute(8)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint CircleBackColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()] [param: ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Read-write flag; booleans here use the default COM boolean marshaling.
        /// </summary>
        [DispIdAttribute(9)]
        bool Circled {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Integer angle, while AngleToPoint and PointToAngle work in doubles, so values read here
        /// lose any fractional part.
        /// </summary>
        [DispIdAttribute(10)]
        int RotationAngle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// All three arguments are In doubles passed by value, and the radii are supplied per call
        /// rather than taken from XRadius or YRadius. The result comes back as a TeePoint2D.
        /// </summary>
        [DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        TeePoint2D AngleToPoint([In()] double Angle, [In()] double AXRadius, [In()] double AYRadius);
        
        /// <summary>
        /// Takes integer coordinates and returns a double angle computed by the COM object. It is
        /// the reverse direction of AngleToPoint, but nothing here guarantees an exact round trip.
        /// </summary>
        [DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double PointToAngle([In()] int XCoord, [In()] int YCoord);
    }
}
