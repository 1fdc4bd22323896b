using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IMovingAvgFunction interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("B6C104EA-FB89-11D4-93C9-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IMovingAvgFunction
	{
		/// <summary>
		/// The only member of this interface; it does not derive from a shared function base here,
		/// so it must be obtained by a COM cast.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		bool Weighted {get; set; }

	}
}
