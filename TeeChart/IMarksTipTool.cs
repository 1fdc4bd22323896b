/*
 * Declares a dual COM interface for a marks tip tool, covering its series, mouse action, style and
 * delay. The runtime routes each call to the COM object identified by the GUID below.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IMarksTipTool interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("235FB753-F8ED-11D4-93C8-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IMarksTipTool : TeeChart.ICustomToolSeries
	{
		/// <summary>
		/// Series is marked UnmanagedType.Struct on an object, so it travels as a VARIANT in both
		/// directions. The getter can return any COM-typed value the control holds, and the setter
		/// passes one in.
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
		/// MouseAction, Style and Delay use default marshaling, so the enums and the int cross as
		/// 32-bit values.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		EMarkToolMouseAction MouseAction {get; set; }

		[System.Runtime.InteropServices.DispId(2)]
		EMarkStyle Style {get; set; }

		[System.Runtime.InteropServices.DispId(3)]
		int Delay {get; set; }

	}
}
