/*
 * Declares a pen's colour, width, style, visibility and end style as a dual COM interface.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IPen interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("B6C1048B-FB89-11D4-93C9-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IPen
	{
		/// <summary>
		/// Color is a uint carrying an OLE_COLOR with red in the low byte, so 0x0000FF00 is pure
		/// green and 0x00FFFFFF is white.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		[System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		uint Color {
			[System.Runtime.InteropServices.DispId(1), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
			get;
			[System.Runtime.InteropServices.DispId(1), 
				System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
				[param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		[System.Runtime.InteropServices.DispId(2)]
		int Width {get; set; }

		[System.Runtime.InteropServices.DispId(3)]
		EChartPenStyle Style {get; set; }

		/// <summary>
		/// Visible is a bool with no MarshalAs attribute, which COM interop passes as a
		/// VARIANT_BOOL by default on COM interfaces.
		/// </summary>
		[System.Runtime.InteropServices.DispId(4)]
		bool Visible {get; set; }

		/// <summary>
		/// EndStyle and Style are enums that cross as 32-bit integers, so their numeric values must
		/// match what the control expects.
		/// </summary>
		[System.Runtime.InteropServices.DispId(5)]
		EPenEndStyle EndStyle {get; set; }

	}
}
