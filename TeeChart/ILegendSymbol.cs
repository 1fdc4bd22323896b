/*
 * Declares the dual COM interface for the legend's symbol settings: continuity, position, width
 * and the units that width is measured in.
 */
using System.Runtime.InteropServices;

namespace TeeChart
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	[Guid("CC476B13-71AC-463F-85E4-0AA8DD8B8BDE")]
	public interface ILegendSymbol
	{
		[DispId(1)]
		bool Continuous { [DispId(1)] get; [DispId(1)] [param: In] set; }

		[DispId(2)]
		ELegendSymbolPosition Position { [DispId(2)] get; [DispId(2)] [param: In] set; }

		[DispId(3)]
		int Width { [DispId(3)] get; [DispId(3)] [param: In] set; }

		[DispId(4)]
		ELegendSymbolSize WidthUnits { [DispId(4)] get; [DispId(4)] [param: In] set; }
	}
}
