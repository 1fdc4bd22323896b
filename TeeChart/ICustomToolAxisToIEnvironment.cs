namespace TeeChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ICustomToolAxis Interface
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation), Guid("11F8E071-F114-11D4-93B3-006008A7EED4")]
    public interface ICustomToolAxis
    {
        /// <summary>
        /// Axis Property
        /// </summary>
        [DispId(13)]
        object Axis { [DispId(13)] [return: MarshalAs(UnmanagedType.Struct)]
get; [DispId(13)] [param: In, MarshalAs(UnmanagedType.Struct)]
set; }
    }

    /// <summary>
    /// ICustomToolSeries Interface
    /// </summary>
    [Guid("62DD8655-F041-11D4-93B1-006008A7EED4"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation)]
    public interface ICustomToolSeries
    {
        /// <summary>
        /// Series Property
        /// </summary>
        [DispId(14)]
        object Series { [DispId(14)] [return: MarshalAs(UnmanagedType.Struct)]
get; [DispId(14)] [param: In, MarshalAs(UnmanagedType.Struct)]
set; }
    }

    /// <summary>
    /// IDataExport Interface
    /// </summary>
    [Guid("AC690ACF-0730-11D5-93E3-006008A7EED4"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation), ComImport]
    public interface IDataExport
    {
        /// <summary>
        /// IncludeHeader Property
        /// </summary>
        [DispId(1)]
        bool IncludeHeader { [DispId(1)]
get; [DispId(1)] [param: In]
set; }

        /// <summary>
        /// IncludeLabels Property
        /// </summary>
        [DispId(2)]
        bool IncludeLabels { [DispId(2)]
get; [DispId(2)] [param: In]
set; }

        /// <summary>
        /// IncludeIndex Property
        /// </summary>
        [DispId(3)]
        bool IncludeIndex { [DispId(3)]
get; [DispId(3)] [param: In]
set; }

        /// <summary>
        /// Series Property
        /// </summary>
        [DispId(4)]
        object Series { [DispId(4)] [return: MarshalAs(UnmanagedType.Struct)]
get; [DispId(4)] [param: In, MarshalAs(UnmanagedType.Struct)]
set; }

        /// <summary>
        /// SaveToFile method 
        /// </summary>
        [DispId(5)]
        void SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// SaveToStream method 
        /// </summary>
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object SaveToStream();

        /// <summary>
        /// AsString method 
        /// </summary>
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
    }

    /// <summary>
    /// IDonutSeries Interface
    /// </summary>
    [Guid("41A5C203-7F36-4E11-840D-D41230760D8E"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation), ComImport]
    public interface IDonutSeries : IPieSeries
    {
        /// <summary>
        /// XRadius Property
        /// </summary>
        [DispId(1)]
        int XRadius { [DispId(1)]
get; [DispId(1)] [param: In]
set; }

        /// <summary>
        /// YRadius Property
        /// </summary>
        [DispId(2)]
        int YRadius { [DispId(2)]
get; [DispId(2)] [param: In]
set; }

        /// <summary>
        /// XCenter Property 
        /// </summary>
        [DispId(4)]
        int XCenter { [DispId(4)]
get; }

        /// <summary>
        /// YCenter Property 
        /// </summary>
        [DispId(5)]
        int YCenter { [DispId(5)]
get; }

        /// <summary>
        /// CircleWidth Property 
        /// </summary>
        [DispId(6)]
        int CircleWidth { [DispId(6)]
get; }

        /// <summary>
        /// CircleHeight Property 
        /// </summary>
        [DispId(7)]
        int CircleHeight { [DispId(7)]
get; }

        /// <summary>
        /// CircleBackColor Property
        /// </summary>
        [DispId(8), ComAliasName("stdole.OLE_COLOR")]
        uint CircleBackColor { [DispId(8)] [return: ComAliasName("stdole.OLE_COLOR")]
get; [DispId(8)] [param: In, ComAliasName("stdole.OLE_COLOR")]
set; }

        /// <summary>
        /// Circled Property
        /// </summary>
        [DispId(9)]
        bool Circled { [DispId(9)]
get; [DispId(9)] [param: In]
set; }

        /// <summary>
        /// RotationAngle Property
        /// </summary>
        [DispId(10)]
        int RotationAngle { [DispId(10)]
get; [DispId(10)] [param: In]
set; }

        /// <summary>
        /// AngleToPoint method 
        /// </summary>
        [DispId(11)]
        TeePoint2D AngleToPoint([In] double Angle, [In] double AXRadius, [In] double AYRadius);

        /// <summary>
        /// PointToAngle method 
        /// </summary>
        [DispId(12)]
        double PointToAngle([In] int XCoord, [In] int YCoord);

        /// <summary>
        /// UsePatterns Property
        /// </summary>
        [DispId(0x16)]
        bool UsePatterns { [DispId(0x16)]
get; [DispId(0x16)] [param: In]
set; }

        /// <summary>
        /// PieValues Property
        /// </summary>
        [DispId(0x17)]
        IValueList PieValues { [DispId(0x17)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// Dark3D Property
        /// </summary>
        [DispId(0x18)]
        bool Dark3D { [DispId(0x18)]
get; [DispId(0x18)] [param: In]
set; }

        /// <summary>
        /// ExplodeBiggest Property
        /// </summary>
        [DispId(0x19)]
        int ExplodeBiggest { [DispId(0x19)]
get; [DispId(0x19)] [param: In]
set; }

        /// <summary>
        /// OtherSlice Property
        /// </summary>
        [DispId(0x1a)]
        IPieOtherSlice OtherSlice { [DispId(0x1a)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// ExplodedSlice Property
        /// </summary>
        [DispId(0x1b)]
        IExplodedSlices ExplodedSlice { [DispId(0x1b)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// PiePen Property
        /// </summary>
        [DispId(0x1c)]
        IPen PiePen { [DispId(0x1c)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// Shadow Property
        /// </summary>
        [DispId(3)]
        ITeeShadow Shadow { [DispId(3)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// AngleSize Property
        /// </summary>
        [DispId(13)]
        int AngleSize { [DispId(13)]
get; [DispId(13)] [param: In]
set; }

        /// <summary>
        /// DonutPercent Property
        /// </summary>
        [DispId(0x6f)]
        int DonutPercent { [DispId(0x6f)]
get; [DispId(0x6f)] [param: In]
set; }
    }

    /// <summary>
    /// IDragMarksTool Interface
    /// </summary>
    [Guid("9CE4E780-4431-4504-948A-797D83C1E310"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation)]
    public interface IDragMarksTool : ICustomToolSeries
    {
        /// <summary>
        /// Series Property
        /// </summary>
        [DispId(14)]
        object Series { [DispId(14)] [return: MarshalAs(UnmanagedType.Struct)]
get; [DispId(14)] [param: In, MarshalAs(UnmanagedType.Struct)]
set; }
    }

    /// <summary>
    /// IDrawLine Interface
    /// </summary>
    [Guid("62DD8659-F041-11D4-93B1-006008A7EED4"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation), ComImport]
    public interface IDrawLine
    {
        /// <summary>
        /// EndPos Property
        /// </summary>
        [DispId(1)]
        ITeePoint2D EndPos { [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// StartPos Property 
        /// </summary>
        [DispId(2)]
        ITeePoint2D StartPos { [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// Pen Property 
        /// </summary>
        [DispId(3)]
        IPen Pen { [DispId(3)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// DrawHandles method 
        /// </summary>
        [DispId(4)]
        void DrawHandles();

        /// <summary>
        /// EndHandle method 
        /// </summary>
        [DispId(5)]
        TeeRect EndHandle();

        /// <summary>
        /// StartHandle method 
        /// </summary>
        [DispId(6)]
        TeeRect StartHandle();
    }

    /// <summary>
    /// IDrawLineList Interface
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation), Guid("62DD8657-F041-11D4-93B1-006008A7EED4"), ComImport]
    public interface IDrawLineList
    {
        /// <summary>
        /// Items Property
        /// </summary>
        [IndexerName("Items"), DispId(2)]
        IDrawLine this[[In] int Index] { [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// ControlDefault Property
        /// </summary>
        [SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ControlDefault([In] int Index);

        /// <summary>
        /// Clear method 
        /// </summary>
        [DispId(5)]
        void Clear();

        /// <summary>
        /// Delete method 
        /// </summary>
        [DispId(6)]
        void Delete([In] int Index);

        /// <summary>
        /// Count Property 
        /// </summary>
		[DispId(7)]
		int Count { [DispId(7)]
get; }
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation), Guid("5970102E-E487-4B12-88A8-A7930EF23E5D")]
    public interface IDrawLineTool : ICustomToolSeries
    {
        /// <summary>
        /// Series Property
        /// </summary>
        [DispId(14)]
        object Series { [DispId(14)] [return: MarshalAs(UnmanagedType.Struct)]
get; [DispId(14)] [param: In, MarshalAs(UnmanagedType.Struct)]
set; }

        /// <summary>
        /// FromPoint Property
        /// </summary>
        [DispId(1)]
        ITeePoint2D FromPoint { [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// ToPoint Property
        /// </summary>
        [DispId(2)]
        ITeePoint2D ToPoint { [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// AxisPoint method 
        /// </summary>
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITeePoint2D AxisPoint([In] double X, [In] double Y);

        /// <summary>
        /// Clicked method 
        /// </summary>
        [DispId(4)]
        int Clicked([In] int X, [In] int Y);

        /// <summary>
        /// DeleteSelected method 
        /// </summary>
        [DispId(5)]
        void DeleteSelected();

        /// <summary>
        /// ScreenPoint method 
        /// </summary>
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITeePoint2D ScreenPoint([In] int X, [In] int Y);

        /// <summary>
        /// Lines Property
        /// </summary>
        [DispId(7)]
        IDrawLineList Lines { [DispId(7)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// Selected Property
        /// </summary>
        [DispId(8)]
        int Selected { [DispId(8)]
get; [DispId(8)] [param: In]
set; }

        /// <summary>
        /// Button Property 
        /// </summary>
        [DispId(9)]
        EMouseButton Button { [DispId(9)]
get; [DispId(9)] [param: In]
set; }

        /// <summary>
        /// EnableDraw Property 
        /// </summary>
        [DispId(10)]
        bool EnableDraw { [DispId(10)]
get; [DispId(10)] [param: In]
set; }

        /// <summary>
        /// EnableSelect Property 
        /// </summary>
        [DispId(11)]
        bool EnableSelect { [DispId(11)]
get; [DispId(11)] [param: In]
set; }

        /// <summary>
        /// Pen Property 
        /// </summary>
        [DispId(13)]
        IPen Pen { [DispId(13)] [return: MarshalAs(UnmanagedType.Interface)]
get; }

        /// <summary>
        /// AddLine method 
        /// </summary>
        [DispId(12)]
        int AddLine([In] double FromX, [In] double FromY, [In] double ToX, [In] double ToY);
    }

    /// <summary>
    /// Interop contract for the chart environment settings. The vtable-order rule applies here too:
    /// InternalRepaint (DispId 1) sits between properties with DispIds 2 and 3, and
    /// NoPromptDBConnect (DispId 0x2f) comes first. This order must stay as declared and must not
    /// be rearranged to follow the DispIds. DecimalSeparator has a getter only, so it can be read
    /// through this interface but not set. Its value is returned as a BSTR, and the interop layer
    /// turns it into a managed string.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FOleAutomation), Guid("B6C10512-FB89-11D4-93C9-006008A7EED4"), ComImport]
    public interface IEnvironment
    {
        /// <summary>
        /// NoPromptDBConnect Property
        /// </summary>
        [DispId(0x2f)]
        bool NoPromptDBConnect { [DispId(0x2f)]
get; [DispId(0x2f)] [param: In]
set; }

        /// <summary>
        /// IEPrintWithPage Property
        /// </summary>
        [DispId(2)]
        bool IEPrintWithPage { [DispId(2)]
get; [DispId(2)] [param: In]
set; }

        /// <summary>
        /// InternalRepaint method 
        /// </summary>
        [DispId(1)]
        void InternalRepaint();

        /// <summary>
        /// MouseWheelScroll Property
        /// </summary>
        [DispId(3)]
        bool MouseWheelScroll { [DispId(3)]
get; [DispId(3)] [param: In]
set; }

        /// <summary>
        /// DecimalSeparator Property
        /// </summary>
        [DispId(4)]
        string DecimalSeparator { [DispId(4)] [return: MarshalAs(UnmanagedType.BStr)]
get; }
    }
}
