/*
 * Wraps the chart control's native save calls as a dual COM interface with two methods. One writes
 * to a named file and the other returns the result as a VARIANT, and both take an IncludeData
 * flag.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the INativeExport interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("AC690ACD-0730-11D5-93E3-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface INativeExport
	{
		/// <summary>
		/// For early-bound calls, the vtable slot of each method comes from declaration order,
		/// while DispId serves late-bound IDispatch calls. Reordering or renumbering either breaks
		/// callers of that kind.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SaveToFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.In] bool IncludeData);

		[System.Runtime.InteropServices.DispId(2), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		object SaveToStream([System.Runtime.InteropServices.In] bool IncludeData);

	}
}
