/*
 * Declares metafile export as a dual COM interface. It holds the output Width, Height and Enhanced
 * flag next to two save calls, one to a named file and one returning the output as a VARIANT.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IMetafileExport interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("235FB74D-F8ED-11D4-93C8-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IMetafileExport : TeeChart.IExportFormat
	{
		[System.Runtime.InteropServices.DispId(11)]
		int Width {get; set; }

		[System.Runtime.InteropServices.DispId(12)]
		int Height {get; set; }

		/// <summary>
		/// FileName is passed in only, as a BSTR. Without PreserveSig, a failing HRESULT from the
		/// control is raised as an exception rather than returned.
		/// </summary>
		[System.Runtime.InteropServices.DispId(13), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SaveToFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// The object result is a VARIANT whose contents the control defines.
		/// </summary>
		[System.Runtime.InteropServices.DispId(14), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		object SaveToStream();

		[System.Runtime.InteropServices.DispId(1)]
		bool Enhanced {get; set; }

	}
}
