/*
 * Declares two COM interfaces that let .NET code drive a native chart component: one exposes a
 * drawing surface with 2D and 3D primitives, text output, clipping and colour settings, and the
 * other exposes an editor panel. Both are marked ComImport, so neither has a managed
 * implementation; the runtime wraps a native object and forwards each call to it. Ordinary method
 * calls go through the interface's vtable, while DispId values serve late-bound IDispatch callers,
 * so both the declaration order and the ids must stay aligned with the native type library.
 */
namespace TeeChart
{
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// The Guid must equal the interface identifier the native component registers, or casting a
    /// wrapped object to this interface fails at runtime; changing it or the TypeLibType flags
    /// redefines the contract, not just metadata.
    /// </summary>
    [ComImport, TypeLibType((short) 0x1040), Guid("B6C1048F-FB89-11D4-93C9-006008A7EED4")]
    public interface ICanvas
    {
        /// <summary>
        /// Getters marked MarshalAs Interface return a runtime-callable wrapper around the native
        /// brush, so property changes made through it act on the native canvas object.
        /// </summary>
        [DispId(1)]
        IBrush Brush { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(2)]
        IPen Pen { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(3)]
        void LineTo([In] int X, [In] int Y);
        [DispId(4)]
        void MoveTo([In] int X, [In] int Y);
        [DispId(5)]
        void Rectangle([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
        [DispId(6)]
        IChartFont Font { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(7)]
        void Arc([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3, [In] int X4, [In] int Y4);
        [DispId(8)]
        void Ellipse([In] int X1, [In] int Y1, [In] int X2, [In] int Y2);
        /// <summary>
        /// Text arguments are marshalled as BSTR, so the runtime allocates a native copy of the
        /// string for each call and frees it afterwards.
        /// </summary>
        [DispId(9)]
        void TextOut([In] int X, [In] int Y, [In, MarshalAs(UnmanagedType.BStr)] string Text);
        [DispId(10)]
        int TextHeight([In, MarshalAs(UnmanagedType.BStr)] string SomeText);
        [DispId(11)]
        int TextWidth([In, MarshalAs(UnmanagedType.BStr)] string SomeText);
        /// <summary>
        /// DispIds here jump from 11 to 37, 80 and 70: the vtable slot comes from declaration
        /// order, not from the id, so inserting or reordering members would shift every later slot
        /// and misroute early-bound calls.
        /// </summary>
        [DispId(37)]
        void ClipRectangle([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
        [DispId(80)]
        void UnClipRectangle();
        [DispId(70)]
        void RotateLabel([In] int X, [In] int Y, [In, MarshalAs(UnmanagedType.BStr)] string St, [In] int RotDegree);
        [DispId(47)]
        bool IsScreenHighColor();
        [DispId(12)]
        int Top { get; }
        [DispId(13)]
        int Left { get; }
        [DispId(14)]
        int Width { get; }
        [DispId(15)]
        int Height { get; }
        /// <summary>
        /// Setters marked [param: In] only pass the value to the native side; nothing is copied
        /// back.
        /// </summary>
        [DispId(16)]
        ECanvasBackMode BackMode { get; [param: In] set; }
        /// <summary>
        /// OLE_COLOR is carried as a 32-bit unsigned value; ComAliasName only records the
        /// type-library alias and does not change how the number is marshalled.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(17)]
        uint BackColor { [return: ComAliasName("stdole.OLE_COLOR")] get; [param: In, ComAliasName("stdole.OLE_COLOR")] set; }
        [DispId(18)]
        bool SupportsFullRotation { get; }
        [DispId(19)]
        bool UseBuffer { get; [param: In] set; }
        [DispId(20)]
        void Pie3D([In] int XCenter, [In] int YCenter, [In] int XRadius, [In] int YRadius, [In] int Z0, [In] int Z1, [In] double StartAngle, [In] double EndAngle, [In] bool DarkSides, [In] bool DrawSides);
        [DispId(22)]
        void LineWithZ([In] int X0, [In] int Y0, [In] int X1, [In] int Y1, [In] int Z);
        [DispId(23)]
        void MoveTo3D([In] int X, [In] int Y, [In] int Z);
        [DispId(24)]
        void LineTo3D([In] int X, [In] int Y, [In] int Z);
        [DispId(25)]
        void Plane3D([In] int X0, [In] int Y0, [In] int X1, [In] int Y1, [In] int Z0, [In] int Z1);
        [DispId(26)]
        void ZLine3D([In] int X, [In] int Y, [In] int Z0, [In] int Z1);
        [DispId(27)]
        void RotateLabel3D([In] int X, [In] int Y, [In] int Z, [In, MarshalAs(UnmanagedType.BStr)] string St, [In] int RotDegree);
        [DispId(28)]
        ECanvasTextAlign TextAlign { get; [param: In] set; }
        [DispId(29)]
        void VertLine3D([In] int X, [In] int Top, [In] int Bottom, [In] int Z);
        [DispId(30)]
        void HorizLine3D([In] int Left, [In] int Right, [In] int Y, [In] int Z);
        [DispId(31)]
        void Cylinder([In] bool Vertical, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] int Z0, [In] int Z1, [In] bool DarkCover);
        [DispId(32)]
        void Cube([In] int Left, [In] int Right, [In] int Top, [In] int Bottom, [In] int Z0, [In] int Z1, [In] bool DarkSides);
        [DispId(33)]
        void EllipseWithZ([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int Z);
        [DispId(34)]
        void PlaneWithZ([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3, [In] int X4, [In] int Y4, [In] int Z);
        [DispId(35)]
        void PlaneFour3D([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3, [In] int X4, [In] int Y4, [In] int Z0, [In] int Z1);
        [DispId(36)]
        void RectangleWithZ([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] int Z);
        [DispId(38)]
        void RectangleZ([In] int Left, [In] int Top, [In] int Bottom, [In] int Z0, [In] int Z1);
        [DispId(39)]
        void TextOut3D([In] int X, [In] int Y, [In] int Z, [In, MarshalAs(UnmanagedType.BStr)] string Text);
        [DispId(40)]
        void TriangleWithZ([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3, [In] int Z);
        [DispId(41)]
        void Frame3D([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, ComAliasName("stdole.OLE_COLOR")] uint TopColor, [In, ComAliasName("stdole.OLE_COLOR")] uint BottomColor, [In] int Width);
        [DispId(42)]
        void EraseBackground([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
        [DispId(43)]
        void GradientFill([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, ComAliasName("stdole.OLE_COLOR")] uint StartColor, [In, ComAliasName("stdole.OLE_COLOR")] uint EndColor, [In] EGradientDirection Direction);
        [DispId(44)]
        void Line([In] int X0, [In] int Y0, [In] int X1, [In] int Y1);
        [DispId(45)]
        void RectangleY([In] int Left, [In] int Top, [In] int Right, [In] int Z0, [In] int Z1);
        /// <summary>
        /// Pixels3D carries DispId 21 yet sits after DispId 45, another case where the listed
        /// position, which fixes the vtable slot, must stay as it is.
        /// </summary>
        [DispId(21)]
        void Pixels3D([In] int X, [In] int Y, [In] int Z, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
        [DispId(46)]
        int HandleDC { get; }
        [DispId(50)]
        void Cone([In] bool Vertical, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] int Z0, [In] int Z1, [In] bool Dark3D, [In] int ConePercent);
        [DispId(48)]
        void Sphere([In] int X, [In] int Y, [In] int Z, [In] double Radius);
        [DispId(49)]
        void Arrow([In] bool Filled, [In] int X0, [In] int Y0, [In] int X1, [In] int Y1, [In] int HeadWidth, [In] int HeadHeight, [In] int Z);
        /// <summary>
        /// The image is passed as the OLE Automation IPicture interface, so callers need a native
        /// picture object, not a managed image.
        /// </summary>
        [DispId(51)]
        void Draw([In] int X, [In] int Y, [In, MarshalAs(UnmanagedType.Interface)] stdole.IPicture Image);
        /// <summary>
        /// RotationCenter is read-only here; the returned ITeePoint3D wrapper is the only way to
        /// reach the point's values.
        /// </summary>
        [DispId(52)]
        ITeePoint3D RotationCenter { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(53)]
        int ChartXCenter { get; }
        [DispId(54)]
        int ChartYCenter { get; }
        [DispId(55)]
        void GrayScale([In] bool Inverted);
    }

    [ComImport, TypeLibType((short) 0x1050), Guid("8A48BA34-FA69-4168-A477-026F96344C49")]
    public partial interface IChartEditorPanel : ITeeLinked
    {
        /// <summary>
        /// -552 is the standard dispatch id that OLE controls reserve for showing an About box.
        /// </summary>
        [DispId(-552)]
        void AboutBox();
        /// <summary>
        /// DispIds are scoped to each interface, so this id 3 does not clash with LineTo's id 3 on
        /// the canvas; members inherited from ITeeLinked come before these in the vtable.
        /// </summary>
        [DispId(3)]
        void SelectUnderMouse();
    }
}
