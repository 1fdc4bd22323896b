/*
 * Declares three COM interfaces through which managed code drives objects that live in an
 * unmanaged charting library: an image-filled bar series, an importer that loads from a file, URL
 * or stream, and a JPEG exporter. None has a managed implementation. The runtime wraps each COM
 * object in a runtime callable wrapper and forwards every property access or method call across
 * the interop boundary. Each member carries a DispId so late-bound IDispatch callers can reach it
 * by number, while early-bound calls go through vtable slots taken from declaration order. Strings
 * cross as BSTRs, object parameters as VARIANTs and nested objects as interface pointers.
 */
namespace TeeChart {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ComImport with the Guid below marks this as an existing COM interface identified by that
    /// IID. Casting a COM object to this type queries for that IID, so the Guid must match the
    /// unmanaged definition exactly.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("B6C1053B-FB89-11D4-93C9-006008A7EED4")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IImageBarSeries : TeeChart.IBarSeries {
        
        /// <summary>
        /// The property and both of its accessors share DispId 20, because under IDispatch a
        /// property's get and put use the same member id and differ only in invoke kind.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        TeeChart.EMultiBar MultiBar {
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        bool AutoMarkPosition {
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        TeeChart.IBrush BarBrush {
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        TeeChart.IPen BarPen {
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        TeeChart.EBarStyle BarStyle {
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        int BarWidthPercent {
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        bool Dark3D {
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        int OffsetPercent {
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        bool SideMargins {
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        bool UseOrigin {
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        double Origin {
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// GetOriginPos takes a value index and returns an int computed by the COM object; this
        /// declaration puts no range on the index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        int GetOriginPos([System.Runtime.InteropServices.In()] int SomeValueIndex);
        
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        bool AutoBarSize {
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// FileName is marshaled as a BSTR. This pair (DispIds 33 and 34) is separate from
        /// LoadImage and ClearImage (DispIds 1 and 3) further down, and of the four only LoadImage
        /// returns a value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        void BarImageLoad([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        void BarImageClear();
        
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        TeeChart.IGradient Gradient {
            [System.Runtime.InteropServices.DispIdAttribute(45)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// StackGroup uses DispId 2, in the same low range as LoadImage, ClearImage and ImageTiled
        /// and apart from the block in the 20s. DispIds only have to be unique within this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        int StackGroup {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        int ConePercent {
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        int BarWidth {
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Unlike BarImageLoad, this method returns a bool from the COM side, so a caller that
        /// needs a result from loading must call this one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        bool LoadImage([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void ClearImage();
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        bool ImageTiled {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
    }

    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("B6C10497-FB89-11D4-93C9-006008A7EED4")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IImport {
        
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void LoadFromFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void LoadFromURL([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string URL);
        
        /// <summary>
        /// AStream is marshaled as a VARIANT, so the object passed must be convertible to one; the
        /// declaration does not restrict its type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void LoadFromStream([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object AStream);
    }

    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("A77491E3-F825-11D4-93C7-006008A7EED4")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IJPEGExport : TeeChart.IExportFormat {
        
        /// <summary>
        /// Width and Height are plain ints, and nothing here checks that they are positive, so any
        /// range rule lies with the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        int Width {
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        int Height {
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// SaveToFile passes the path as a BSTR and returns nothing. A failing HRESULT from the COM
        /// side therefore reaches the caller only as an exception raised by the interop layer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        void SaveToFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object SaveToStream();
        
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        bool GrayScale {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// CompressionQuality is an int with no range enforced by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        int CompressionQuality {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
    }
}
