/*
 * Declares a dual COM interface for a nearest-point tool. It holds the tool's series, style, size,
 * DrawLine and FullRepaint flags, and exposes its brush and pen as sub-objects that can only be
 * read. Each call is routed by the runtime to the COM object with the GUID below.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the INearestTool interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("2EB35E28-80CF-4F35-9B6B-427E2AC1BFA6")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface INearestTool : TeeChart.ICustomToolSeries
	{
		/// <summary>
		/// Series crosses as a VARIANT both ways, so it accepts whatever value the control takes
		/// for a series.
		/// </summary>
		[System.Runtime.InteropServices.DispId(14)]
		object Series {[System.Runtime.InteropServices.DispId(14), 
				System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
				[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
			get;
			[System.Runtime.InteropServices.DispId(14), 
				System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
				[param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
			set;
		}

		/// <summary>
		/// Brush declares only a getter. Callers cannot assign another brush here and instead
		/// change members of the returned IBrush.
		/// </summary>
		[System.Runtime.InteropServices.DispId(2)]
		IBrush Brush {
			[System.Runtime.InteropServices.DispId(2), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}

		[System.Runtime.InteropServices.DispId(3)]
		bool DrawLine {get; set; }

		[System.Runtime.InteropServices.DispId(4)]
		bool FullRepaint {get; set; }

		[System.Runtime.InteropServices.DispId(5)]
		IPen Pen {
			[System.Runtime.InteropServices.DispId(5), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// The DispIds run 2, 3, 4, 5, 7, 8 with no 6. Early-bound slots follow declaration order
		/// rather than these numbers, so members must not be reordered.
		/// </summary>
		[System.Runtime.InteropServices.DispId(7)]
		int Size {get; set; }

		[System.Runtime.InteropServices.DispId(8)]
		ENearestToolStyle Style {get; set; }

	}
}
