/*
 * Declares a dual COM interface with two parameterless calls, Next and Previous, together with
 * properties for points per page, the current page, last-page scaling and a Count that can only be
 * read.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IPage interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("B6C104AA-FB89-11D4-93C9-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IPage
	{
		[System.Runtime.InteropServices.DispId(5), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Next();

		[System.Runtime.InteropServices.DispId(6), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Previous();

		[System.Runtime.InteropServices.DispId(54)]
		int MaxPointsPerPage {get; set; }

		[System.Runtime.InteropServices.DispId(56)]
		int Current {get; set; }

		[System.Runtime.InteropServices.DispId(57)]
		bool ScaleLastPage {get; set; }

		/// <summary>
		/// Count declares only a getter, so callers can read it but cannot assign it through this
		/// interface.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		int Count {get; }

	}
}
