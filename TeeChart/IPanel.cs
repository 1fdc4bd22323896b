/*
 * Declares panel appearance as a dual COM interface. Properties cover bevels, border, margins,
 * colour, gradient and back image settings, and two calls clear the back image or load one from a
 * file. Calls go through the runtime to the COM object with the GUID below.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IPanel interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("B6C104AB-FB89-11D4-93C9-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IPanel
	{
		[System.Runtime.InteropServices.DispId(2)]
		bool BackImageInside {get; set; }

		[System.Runtime.InteropServices.DispId(3)]
		EBackImageMode BackImageMode {get; set; }

		[System.Runtime.InteropServices.DispId(5)]
		EPanelBevel BevelInner {get; set; }

		[System.Runtime.InteropServices.DispId(6)]
		EPanelBevel BevelOuter {get; set; }

		[System.Runtime.InteropServices.DispId(7)]
		int BevelWidth {get; set; }

		[System.Runtime.InteropServices.DispId(8)]
		int BevelOffset {get; set; }

		[System.Runtime.InteropServices.DispId(9)]
		EBorderStyle BorderStyle {get; set; }

		/// <summary>
		/// Color is a uint tagged stdole.OLE_COLOR, so an RGB value packs red into the low byte.
		/// Pure red is 0x000000FF and pure blue is 0x00FF0000.
		/// </summary>
		[System.Runtime.InteropServices.DispId(15)]
		[System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		uint Color {
			[System.Runtime.InteropServices.DispId(15), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
			get;
			[System.Runtime.InteropServices.DispId(15), 
				System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
				[param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		/// <summary>
		/// Gradient is get-only, so its settings are changed through the returned IGradient.
		/// </summary>
		[System.Runtime.InteropServices.DispId(10)]
		IGradient Gradient {
			[System.Runtime.InteropServices.DispId(10), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}

		[System.Runtime.InteropServices.DispId(11)]
		int MarginLeft {get; set; }

		[System.Runtime.InteropServices.DispId(12)]
		int MarginTop {get; set; }

		[System.Runtime.InteropServices.DispId(13)]
		int MarginRight {get; set; }

		[System.Runtime.InteropServices.DispId(14)]
		int MarginBottom {get; set; }

		/// <summary>
		/// BackImageClear has DispId 4 but is declared after the margins. Its early-bound slot
		/// follows this position, so it must stay here.
		/// </summary>
		[System.Runtime.InteropServices.DispId(4), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void BackImageClear();

		/// <summary>
		/// FileName goes in as a BSTR. Because the method returns void without PreserveSig, a
		/// failure from the control surfaces as an exception.
		/// </summary>
		[System.Runtime.InteropServices.DispId(16), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void BackImageLoad([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
	}
}
