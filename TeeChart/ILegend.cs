/*
 * Declares the COM interface a .NET caller uses to read and set a chart legend's look, position,
 * layout and text formatting, and to run its drawing and hit-test calls. Every member carries a
 * fixed DispId for late-bound IDispatch calls. Because the interface is dual, early-bound calls go
 * through vtable slots in declaration order instead. Sub-objects such as the font, frame pen,
 * brush and symbol are returned as COM interfaces, so the caller edits them in place.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
	/// <summary>
	/// ComImport with this Guid makes a cast of a COM object to ILegend run QueryInterface for
	/// exactly this IID. Changing the Guid, or reordering or removing members, breaks early-bound
	/// calls, because vtable slots follow declaration order and a ComImport interface gets no slots
	/// from its base interface.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	[Guid("B6C104A8-FB89-11D4-93C9-006008A7EED4")]
	public interface ILegend : ITeeShapePosition
	{
		/// <summary>
		/// ComAliasName keeps the type library's OLE_COLOR alias, so colours cross as unsigned
		/// 32-bit COM colour values, not System.Drawing.Color. Callers convert them, for example
		/// with ColorTranslator.ToOle.
		/// </summary>
		[DispId(108)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint Color
		{
			[DispId(108)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[DispId(108)]
			[param: In, ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		/// <summary>
		/// With no setter, the font object cannot be replaced. Callers change it through the
		/// returned interface.
		/// </summary>
		[DispId(104)]
		ITeeFont Font
		{
			[DispId(104)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(101)]
		IGradient Gradient
		{
			[DispId(101)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(1012)]
		int ShadowSize { [DispId(1012)] get; [DispId(1012)] [param: In] set; }

		[DispId(102)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint ShadowColor
		{
			[DispId(102)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[DispId(102)]
			[param: In, ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		[DispId(1013)]
		bool Transparent { [DispId(1013)] get; [DispId(1013)] [param: In] set; }

		[DispId(103)]
		EChartObjectShapeStyle ShapeStyle { [DispId(103)] get; [DispId(103)] [param: In] set; }

		[DispId(126)]
		int Transparency { [DispId(126)] get; [DispId(126)] [param: In] set; }

		[DispId(133)]
		TeeRect ShapeBounds { [DispId(133)] get; }

		[DispId(313)]
		EPanelBevel Bevel { [DispId(313)] get; [DispId(313)] [param: In] set; }

		[DispId(314)]
		int BevelWidth { [DispId(314)] get; [DispId(314)] [param: In] set; }

		[DispId(219)]
		bool CustomPosition { [DispId(219)] get; [DispId(219)] [param: In] set; }

		[DispId(210)]
		int Left { [DispId(210)] get; [DispId(210)] [param: In] set; }

		[DispId(211)]
		int Top { [DispId(211)] get; [DispId(211)] [param: In] set; }

		[DispId(1)]
		ELegendAlignment Alignment { [DispId(1)] get; [DispId(1)] [param: In] set; }

		[DispId(3)]
		int ColorWidth { [DispId(3)] get; [DispId(3)] [param: In] set; }

		[DispId(4)]
		IPen DividingLines
		{
			[DispId(4)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(5)]
		int FirstValue { [DispId(5)] get; [DispId(5)] [param: In] set; }

		[DispId(7)]
		IPen Frame
		{
			[DispId(7)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(8)]
		int HorizMargin { [DispId(8)] get; [DispId(8)] [param: In] set; }

		[DispId(9)]
		bool Inverted { [DispId(9)] get; [DispId(9)] [param: In] set; }

		[DispId(10)]
		ELegendStyle LegendStyle { [DispId(10)] get; [DispId(10)] [param: In] set; }

		[DispId(11)]
		bool ResizeChart { [DispId(11)] get; [DispId(11)] [param: In] set; }

		[DispId(14)]
		ELegendTextStyle TextStyle { [DispId(14)] get; [DispId(14)] [param: In] set; }

		[DispId(15)]
		int TopPos { [DispId(15)] get; [DispId(15)] [param: In] set; }

		[DispId(16)]
		int VertMargin { [DispId(16)] get; [DispId(16)] [param: In] set; }

		[DispId(17)]
		bool Visible { [DispId(17)] get; [DispId(17)] [param: In] set; }

		/// <summary>
		/// The interop marshaller turns the returned BSTR into a managed string and frees the
		/// native one.
		/// </summary>
		[DispId(48)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string Formatted([In] int SomeSeriesOrValueIndex);

		[DispId(49)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FormattedValue([In] int aSeries, [In] int SomeValueIndex);

		/// <summary>
		/// Coordinates go in by value. The meaning of the returned int is decided by the COM side.
		/// </summary>
		[DispId(18)]
		int Clicked([In] int X, [In] int Y);

		[DispId(19)]
		int MaxNumRows { [DispId(19)] get; [DispId(19)] [param: In] set; }

		/// <summary>
		/// The file name is marshalled as a BSTR for input only.
		/// </summary>
		[DispId(20)]
		void BackImageLoad([In] [MarshalAs(UnmanagedType.BStr)] string FileName);

		[DispId(21)]
		void BackImageClear();

		[DispId(22)]
		IBrush Brush
		{
			[DispId(22)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// UnmanagedType.Struct marshals the object as a VARIANT. Any VARIANT-compatible value can
		/// be passed, and the getter's managed type depends on the variant the control returns.
		/// </summary>
		[DispId(26)]
		object Series
		{
			[DispId(26)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
			[DispId(26)]
			[param: In, MarshalAs(UnmanagedType.Struct)]
			set;
		}

		[DispId(27)]
		void DrawLegend();

		[DispId(28)]
		bool FontSeriesColor { [DispId(28)] get; [DispId(28)] [param: In] set; }

		[DispId(29)]
		bool CurrentPage { [DispId(29)] get; [DispId(29)] [param: In] set; }

		[DispId(30)]
		ILegendSymbol Symbol
		{
			[DispId(30)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(31)]
		bool CheckBoxes { [DispId(31)] get; [DispId(31)] [param: In] set; }

		[DispId(32)]
		bool ColumnWidthAuto { [DispId(32)] get; [DispId(32)] [param: In] set; }

		/// <summary>
		/// IndexerName gives the indexer the underlying property name ColumnWidths. C# callers
		/// write legend[i], while COM sees DispId 33 with Index as its argument.
		/// </summary>
		[IndexerName("ColumnWidths")]
		[DispId(33)]
		int this[[In] int Index] { [DispId(33)] get; [DispId(33)] [param: In] set; }

		[DispId(2)]
		int Vertspacing { [DispId(2)] get; [DispId(2)] [param: In] set; }

		[DispId(6)]
		bool Vertical { [DispId(6)] get; }
	}
}
