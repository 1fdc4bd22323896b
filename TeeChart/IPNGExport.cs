/*
 * Declares PNG export as a dual COM interface. It holds the output size and a compression level,
 * and offers calls that save to a named file or return the output as a VARIANT.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IPNGExport interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("235FB744-F8ED-11D4-93C8-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IPNGExport : TeeChart.IExportFormat
	{
		[System.Runtime.InteropServices.DispId(11)]
		int Width {get; set; }

		[System.Runtime.InteropServices.DispId(12)]
		int Height {get; set; }

		[System.Runtime.InteropServices.DispId(13), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SaveToFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

		[System.Runtime.InteropServices.DispId(14), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		object SaveToStream();

		/// <summary>
		/// CompressionLevel has DispId 1 but is declared last, so its vtable slot comes after
		/// SaveToStream. Moving it would send early-bound calls to the wrong slot.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		int CompressionLevel {get; set; }

	}
}
