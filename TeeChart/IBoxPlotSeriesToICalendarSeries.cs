/*
 * Declares the managed COM views of a charting library's box plot series, brush, bubble series,
 * calendar cells and calendar series. Each interface is a ComImport declaration with no managed
 * body: the runtime forwards every property and method call to the underlying COM object through
 * the runtime-callable wrapper. Objects that one interface returns, such as pointers, pens, fonts
 * and cells, arrive as further interface references, so callers move from a series down to its
 * parts by chaining getters. No state is held on the managed side; every value read or written
 * lives in the COM object.
 */
namespace TeeChart
{
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// The Guid must equal the interface identifier of the COM type, because the runtime uses it in
	/// QueryInterface when casting a wrapper to this interface. No InterfaceTypeAttribute is given,
	/// so the interface defaults to dual, and vtable calls bind members by their declaration order.
	/// Inserting, removing or reordering members would therefore shift the slots of every member
	/// after them.
	/// </summary>
	[System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("2E375632-A81D-400A-9369-F609B6B914AC"), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
	public interface IBoxPlotSeries : TeeChart.ICustomBoxSeries
	{
		
		/// <summary>
		/// Only a getter is declared, so callers cannot swap in a different pointer object; they
		/// change the one the series hands back. The return is marshaled as a COM interface and
		/// wrapped for managed use.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		TeeChart.IPointer Pointer
		{
			// InternalCall marks the accessor as having no IL body; the call is dispatched into
			// the COM object rather than run as managed code.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// A plain bool property with both accessors; reads and writes go straight to the COM
		/// object. Each accessor repeats the DispId of the property so late-bound callers reach the
		/// same member.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		bool Dark3D
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
			get;
			// The InAttribute on the setter value marks it as marshaled into the COM object only,
			// with nothing copied back.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// ExtrOut, MildOut and Box all return the same pointer interface type but are separate
		/// members with their own DispIds (13, 15 and 19). Each reaches its own object on the COM
		/// side, and none can be replaced from managed code.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(13)]
		TeeChart.IPointer ExtrOut
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(13)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// A read-only pen accessor; its line settings are changed through the returned pen object,
		/// not by assigning a new one.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(14)]
		TeeChart.IPen MedianPen
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(14)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(15)]
		TeeChart.IPointer MildOut
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(15)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// A double passed by value in both directions. The interface places no range check on it,
		/// so any bounds are enforced, if at all, inside the COM object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(16)]
		double Position
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(16)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(16)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Another double with both accessors and no managed-side validation; what the COM object
		/// does with negative or zero values cannot be seen here.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(17)]
		double WhiskerLength
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(17)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(17)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Read-only, like MedianPen: the getter returns the pen interface, and changes are made on
		/// that returned object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(18)]
		TeeChart.IPen WhiskerPen
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(18)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// The DispIds in this interface jump from 2 to 13 and then run 13 to 19, with the two
		/// methods below using 9 and 10. Late-bound callers look members up by these numbers, so
		/// each one must match the COM type library exactly even though the numbers skip.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(19)]
		TeeChart.IPointer Box
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(19)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// Declared as a parameterless method, not a property, so C# callers write MaxXValue() with
		/// parentheses. DispId(9) is the short form of the same DispIdAttribute used on the
		/// properties above.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(9)]
		double MaxXValue();
		
		/// <summary>
		/// Mirrors MaxXValue under DispId 10 and also returns a double computed by the COM object.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(10)]
		double MinXValue();
	}
}
namespace TeeChart
{
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// A brush interface with no base interface, unlike the series interfaces around it. Its GUID
	/// differs from those of the other interfaces in this document, and the runtime uses it to tell
	/// this COM type apart from them.
	/// </summary>
	[System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("B6C1048D-FB89-11D4-93C9-006008A7EED4"), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
	public interface IBrush
	{
		
		/// <summary>
		/// ComAliasName records that the COM type of this value is stdole.OLE_COLOR; the 32-bit
		/// value is carried in a uint. Casting another integer type into it is up to the caller.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
		uint Color
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
			[return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
			[param: System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			set;
		}
		
		/// <summary>
		/// The style is a managed enum from the same namespace; its values cross to COM as the
		/// underlying integer, so each enum member must keep the number the COM side expects.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		TeeChart.EBrushStyle Style
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// The file name is marshaled as a BSTR. Whether the path is read relative to the calling
		/// process or elsewhere is decided by the COM object, not by this declaration.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(14)]
		void LoadImage([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
		
		/// <summary>
		/// The handle travels as a plain int, with no marshaling beyond copying the value in.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(16)]
		void AssignImage([System.Runtime.InteropServices.InAttribute()] int ImageHandle);
		
		/// <summary>
		/// Takes no arguments and returns nothing. Its DispId of 4 sits between the property ids
		/// and the 14 and 16 of the image methods; only the number matters to late-bound callers,
		/// not where the member appears in the list.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(4)]
		void ClearImage();
	}
}

namespace TeeChart
{
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// Derives from the point series interface. Like the box plot interface, it declares Pointer
	/// and Dark3D under DispIds 1 and 2. Those ids are looked up per interface, so the reuse does
	/// not clash with IBoxPlotSeries.
	/// </summary>
	[System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("B6C104C5-FB89-11D4-93C9-006008A7EED4"), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
	public interface IBubbleSeries : TeeChart.IPointSeries
	{
		
		/// <summary>
		/// Read-only pointer accessor, marshaled as an interface and wrapped for managed use;
		/// callers change the returned object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		TeeChart.IPointer Pointer
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		bool Dark3D
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Returns the list of radius values as an interface; callers read or edit the radii
		/// through that list object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(30)]
		TeeChart.IValueList RadiusValues
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(30)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// A bool flag with both accessors. The flag is forwarded as is, and how it changes drawing
		/// is left to the COM object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(31)]
		bool Squared
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(31)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(31)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// All five arguments are in-only: three doubles, a BSTR label and a value that carries the
		/// OLE_COLOR alias although it is named Value. The int that comes back is whatever the COM
		/// object returns. A caller passing a null label gets whatever the BSTR marshaler sends for
		/// null.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(32)]
		int AddBubble([System.Runtime.InteropServices.InAttribute()] double AX, [System.Runtime.InteropServices.InAttribute()] double AY, [System.Runtime.InteropServices.InAttribute()] double ARadius, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string AXLabel, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Value);
	}
}
namespace TeeChart
{
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// Describes one kind of calendar cell on top of the custom shape interface. Its members are
	/// redeclared here with DispIds that skip around (4, 101 to 104, 108, 126, 133, 313, 314, 1012,
	/// 1013). Each id has to match the COM type library, because late-bound access looks members up
	/// by id.
	/// </summary>
	[System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("E517CB25-1C48-11D5-9400-006008A7EED4"), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
	public interface ICalendarCell : TeeChart.ITeeCustomShape
	{
		
		/// <summary>
		/// Cell color uses DispId 108, unlike the brush color's 1. Dispatch ids only have to be
		/// unique within one interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(108), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
		uint Color
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(108)]
			[return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(108)]
			[param: System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			set;
		}
		
		/// <summary>
		/// Font is read-only here: callers change the returned font object rather than assigning a
		/// new one.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(104)]
		TeeChart.ITeeFont Font
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(104)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// Returns the cell's gradient object as an interface, again with no setter.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(101)]
		TeeChart.IGradient Gradient
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(101)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// An int size passed by value; the declaration puts no bound on it, such as rejecting
		/// negatives.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1012)]
		int ShadowSize
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1012)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1012)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Shadow color shares the OLE_COLOR alias and uint carrier with the cell Color above, but
		/// has its own DispId, 102.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(102), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
		uint ShadowColor
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(102)]
			[return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(102)]
			[param: System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			set;
		}
		
		/// <summary>
		/// Transparent is a bool under DispId 1013, while Transparency below is an int under 126.
		/// They are two separate members on the COM side, and this interface does not show how they
		/// relate.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1013)]
		bool Transparent
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1013)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1013)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// The shape style is an enum forwarded by value; enum members must keep the numbers the
		/// COM side uses.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(103)]
		TeeChart.EChartObjectShapeStyle ShapeStyle
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(103)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(103)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// An int with both accessors; any range limit is applied, if at all, inside the COM
		/// object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(126)]
		int Transparency
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(126)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(126)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Only a getter is declared, so the bounds can be read but not set through this interface.
		/// The value is returned directly, not marshaled as an interface pointer.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(133)]
		TeeChart.TeeRect ShapeBounds
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(133)]
			get;
		}
		
		/// <summary>
		/// Bevel kind is an enum passed by value in both directions.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(313)]
		TeeChart.EPanelBevel Bevel
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(313)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(313)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// The bevel width is an int with no range check on the managed side.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(314)]
		int BevelWidth
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(314)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(314)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// DispId 4 for Visible is also the low id used for ClearImage in IBrush; the two do not
		/// clash because they belong to different interfaces.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(4)]
		bool Visible
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
	}
}
namespace TeeChart
{
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// Redeclares every member of ICalendarCell in the same order with the same DispIds, then adds
	/// Format and UpperCase at the end. A ComImport interface gets vtable slots only for the
	/// members it declares itself, so repeating the base list keeps the derived slots aligned with
	/// the COM layout. In C# these redeclarations hide the base members, so calls through an
	/// ICalendarCellUpper reference bind here.
	/// </summary>
	[System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("E517CB27-1C48-11D5-9400-006008A7EED4"), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
	public interface ICalendarCellUpper : TeeChart.ICalendarCell
	{
		
		/// <summary>
		/// Same DispId 108 and OLE_COLOR alias as the base Color, so late-bound calls reach the
		/// same COM member through either interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(108), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
		uint Color
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(108)]
			[return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(108)]
			[param: System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			set;
		}
		
		/// <summary>
		/// Repeats the base Font getter, with the same DispId and interface marshaling.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(104)]
		TeeChart.ITeeFont Font
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(104)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(101)]
		TeeChart.IGradient Gradient
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(101)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// The shadow members below repeat the base ids 1012 and 102; a different id here would
		/// send late-bound calls to a different member than calls made through ICalendarCell.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1012)]
		int ShadowSize
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1012)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1012)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(102), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
		uint ShadowColor
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(102)]
			[return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(102)]
			[param: System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
			set;
		}
		
		/// <summary>
		/// Repeats the base Transparent and Transparency pair unchanged, both as separate members.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1013)]
		bool Transparent
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1013)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1013)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(103)]
		TeeChart.EChartObjectShapeStyle ShapeStyle
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(103)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(103)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(126)]
		int Transparency
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(126)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(126)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Read-only bounds again; the value is returned directly, as in the base declaration.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(133)]
		TeeChart.TeeRect ShapeBounds
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(133)]
			get;
		}
		
		/// <summary>
		/// Bevel and BevelWidth keep the base ids 313 and 314 and the base order, which the vtable
		/// layout depends on.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(313)]
		TeeChart.EPanelBevel Bevel
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(313)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(313)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(314)]
		int BevelWidth
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(314)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(314)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Visible is the last redeclared base member; the two members below exist only on this
		/// interface and come after all inherited slots.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(4)]
		bool Visible
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// A text format string marshaled as a BSTR both ways. What the text may contain is not
		/// checked here, and an empty or null string is handed to the COM object unchanged.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		string Format
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(5)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(5)]
			[param: System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}
		
		/// <summary>
		/// A bool with DispId 6, added after Format with id 5; both are new to this interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		bool UpperCase
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(6)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(6)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
	}
}
namespace TeeChart
{
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// The calendar series interface names no base interface, so its vtable holds only the members
	/// listed here, in this order.
	/// </summary>
	[System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("01E6D0DA-07EE-11D5-93E4-006008A7EED4"), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
	public interface ICalendarSeries
	{
		
		/// <summary>
		/// A double with both accessors. How the COM object reads the number as a date is not
		/// visible here; no conversion happens on the managed side.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		double Date
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// Days, Trailing, Sunday and Today return the plain cell interface. Months and Weekdays
		/// return the upper-cell type, which also offers Format and UpperCase.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		TeeChart.ICalendarCell Days
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// Only a getter is declared; callers style the month header through the returned cell
		/// object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		TeeChart.ICalendarCellUpper Months
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(3)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// Read-only; the returned cell is changed in place rather than replaced.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(4)]
		TeeChart.ICalendarCell Trailing
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// Another read-only cell accessor under its own DispId, 5.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		TeeChart.ICalendarCell Sunday
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(5)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// DispId 6; like the other cell accessors, it is marshaled as an interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		TeeChart.ICalendarCell Today
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(6)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// Returns the upper-cell type, so weekday labels can use Format and UpperCase in addition
		/// to the shared cell members.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(7)]
		TeeChart.ICalendarCellUpper Weekdays
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(7)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}
		
		/// <summary>
		/// NextMonth and PreviousMonth take no arguments and return nothing; any change they make
		/// happens inside the COM object and shows up only through later reads.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(9)]
		void NextMonth();
		
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(10)]
		void PreviousMonth();
		
		/// <summary>
		/// Both indexes pass in by value, and the call returns a TeeRect directly. Range checks on
		/// Column and Row, and the result for out-of-range values, are left to the COM object.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(11)]
		TeeChart.TeeRect RectCell([System.Runtime.InteropServices.InAttribute()] int Column, [System.Runtime.InteropServices.InAttribute()] int Row);
		
		/// <summary>
		/// Declared as a method, not a property, so callers use Rows() with parentheses; the count
		/// comes back as an int.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(12)]
		int Rows();
		
		/// <summary>
		/// Returns a TeeRect directly, like RectCell, but takes no arguments.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(13)]
		TeeChart.TeeRect SeriesRect();
		
		/// <summary>
		/// Declared after the methods with ids 9 to 13 but using DispId 8. The ids do not follow
		/// declaration order, while vtable slots still do, so neither may be changed on its own.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(8)]
		bool NextButtonVisible
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(8)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(8)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
		
		/// <summary>
		/// DispId 14 comes after the highest method id; this and NextButtonVisible are plain bool
		/// properties with both accessors.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(14)]
		bool PreviousButtonVisible
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(14)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(14)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}
	}
}
