/*
 * Declares the dual COM interface for a line series, extending the custom-series interface. It
 * covers pointer, stairs, pen, brush, 3D, transparency and stacking settings. DispIds are not
 * sequential, and early binding depends on declaration order rather than on the numbers, so new
 * members must be appended at the end.
 */
using System.Runtime.InteropServices;

namespace TeeChart
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	[Guid("B6C104C1-FB89-11D4-93C9-006008A7EED4")]
	public interface ILineSeries : ICustomSeries
	{
		/// <summary>
		/// The pointer has no setter, so callers configure it through the returned interface.
		/// </summary>
		[DispId(1)]
		IPointer Pointer
		{
			[DispId(1)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(2)]
		bool Stairs { [DispId(2)] get; [DispId(2)] [param: In] set; }

		[DispId(3)]
		bool InvertedStairs { [DispId(3)] get; [DispId(3)] [param: In] set; }

		[DispId(4)]
		IPen LinePen
		{
			[DispId(4)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// LineBrush is a brush-style enum value, unlike Brush, which returns a full brush
		/// interface.
		/// </summary>
		[DispId(5)]
		EBrushStyle LineBrush { [DispId(5)] get; [DispId(5)] [param: In] set; }

		[DispId(6)]
		bool ClickableLine { [DispId(6)] get; [DispId(6)] [param: In] set; }

		[DispId(76)]
		int LineHeight { [DispId(76)] get; [DispId(76)] [param: In] set; }

		[DispId(73)]
		bool Dark3D { [DispId(73)] get; [DispId(73)] [param: In] set; }

		[DispId(9)]
		IBrush Brush
		{
			[DispId(9)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(81)]
		bool ColorEachLine { [DispId(81)] get; [DispId(81)] [param: In] set; }

		[DispId(7)]
		IPen Outline
		{
			[DispId(7)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(82)]
		int Transparency { [DispId(82)] get; [DispId(82)] [param: In] set; }

		[DispId(8)]
		ECustomSeriesStack Stacked { [DispId(8)] get; [DispId(8)] [param: In] set; }
	}
}
