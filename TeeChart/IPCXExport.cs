/*
 * Declares PCX export as a dual COM interface: an output size in Width and Height, plus one call
 * that saves to a named file and one that returns the output as a VARIANT.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IPCXExport interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("235FB74B-F8ED-11D4-93C8-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IPCXExport : TeeChart.IExportFormat
	{
		/// <summary>
		/// Width and Height are plain 32-bit integers that are not checked on the managed side. Any
		/// limits on them are whatever the control applies.
		/// </summary>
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

	}
}
