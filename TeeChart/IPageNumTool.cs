/*
 * Declares a page-number tool as a dual COM interface with position, text, format and a Shape
 * panel that can only be read.
 */
using System;
using System.Runtime.InteropServices;

namespace TeeChart
{
	// This file contains wrapper code for the IPageNumTool interface in the TeeChart ActiveX control.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.Guid("E517CB2E-1C48-11D5-9400-006008A7EED4")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface IPageNumTool : TeeChart.IAnnotationTool
	{
		[System.Runtime.InteropServices.DispId(2)]
		EAnnotationPosition Position {get; set; }

		[System.Runtime.InteropServices.DispId(3)]
		ITeeShapePanel Shape {
			[System.Runtime.InteropServices.DispId(3), 
			System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return:  System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// Text and Format carry no MarshalAs attribute. COM interop's default for strings still
		/// passes them as BSTR, matching the explicit BStr parameters elsewhere.
		/// </summary>
		[System.Runtime.InteropServices.DispId(4)]
		string Text {get; set; }

		[System.Runtime.InteropServices.DispId(6)]
		string Format {get; set; }

	}
}
