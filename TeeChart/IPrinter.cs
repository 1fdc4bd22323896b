/*
 * Exposes the unmanaged printer object as a dual COM interface, with page margins, orientation,
 * printer selection and several print entry points. Each member is an InternalCall stub, so the
 * runtime routes the call through the COM wrapper by vtable slot or by the DispId given on it.
 * Strings travel as BSTRs, the device context handle travels as a VARIANT, and the page range
 * parameters of PrintPages carry default values.
 */
namespace TeeChart {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// IPrinter - Automation Interface.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("B6C104A5-FB89-11D4-93C9-006008A7EED4")]
    public interface IPrinter {
        /// <summary>
        /// Detail uses DispId 24 although it is declared first; dispatch IDs follow the unmanaged
        /// type library, while the declaration order here fixes the vtable slots, so members must
        /// not be reordered.
        /// </summary>
        [DispId(24)]
        int Detail {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(24)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(24)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The four margins are separate int read-write properties with DispIds 2 to 5, and each
        /// setter marshals its value in only.
        /// </summary>
        [DispId(2)]
        int MarginBottom {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            set;
        }
        
        [DispId(3)]
        int MarginLeft {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [param: In()]
            set;
        }
        
        [DispId(4)]
        int MarginTop {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            [param: In()]
            set;
        }
        
        [DispId(5)]
        int MarginRight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The EPrinterOrientation enum crosses the boundary as its underlying integer value, so
        /// its members must match the numbers the unmanaged object expects.
        /// </summary>
        [DispId(1)]
        EPrinterOrientation Orientation {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Print, PrintLandscape and PrintPortrait take no arguments and use DispIds 64, 65 and 67,
        /// with 66 unused in this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64)]
        void Print();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65)]
        void PrintLandscape();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(67)]
        void PrintPortrait();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        void ShowPreview();
        
        /// <summary>
        /// The four int parameters are passed by value, in only, in the order Left, Top, Right,
        /// Bottom.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void PrintPartial([In()] int Left, [In()] int Top, [In()] int Right, [In()] int Bottom);
        
        /// <summary>
        /// BeginDoc and EndDoc take no arguments and return nothing, so any error from them
        /// surfaces only as a COM exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void BeginDoc();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        void EndDoc();
        
        [DispId(9)]
        int PrinterIndex {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// PrinterCount is read-only and pairs with the indexer below, which takes an int index and
        /// returns a BSTR.
        /// </summary>
        [DispId(10)]
        int PrinterCount {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            get;
        }
        
        /// <summary>
        /// IndexerName exposes this indexer under the name PrinterDescription to languages without
        /// C# indexer syntax, while C# reads it as printer[index].
        /// </summary>
        [IndexerName("PrinterDescription")]
        [DispId(11)]
        string this[[In()] int Index] {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(11)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        void PrintChart();
        
        [DispId(13)]
        int PageHeight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(13)]
            get;
        }
        
        [DispId(14)]
        int PageWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(14)]
            get;
        }
        
        [DispId(15)]
        string JobTitle {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(15)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(15)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(17)]
        bool PrintProportional {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(17)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(17)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The DC parameter is an object marshalled as UnmanagedType.Struct, so it is sent as a
        /// VARIANT and can carry whatever handle type the caller boxes into it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(18)]
        void PrintPartialHandle([In()] [MarshalAs(UnmanagedType.Struct)] object DC, [In()] int Left, [In()] int Top, [In()] int Right, [In()] int Bottom);
        
        /// <summary>
        /// DefaultParameterValue lets callers omit the range: a bare PrintPages() call passes
        /// FromPage 1 and ToPage 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        void PrintPages([In()] [DefaultParameterValue(1)] int FromPage, [In()] [DefaultParameterValue(0)] int ToPage);
    }
}
