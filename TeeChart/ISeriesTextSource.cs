/*
 * Declares a COM interface, extending ITeeLinked, whose methods take input from an object passed
 * as a VARIANT, a file name or a URL, plus Open, Close, Load and AddField; every call is forwarded
 * to the native object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TeeChart
{
  [TypeLibType(4160)]
  [Guid("4061F8F0-1D1C-11D5-9401-006008A7EED4")]
  [ComImport]
  public partial interface ISeriesTextSource : ITeeLinked
  {
    /// <summary>
    /// DispId -552 is the standard OLE about-box dispatch id.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-552)]
    void AboutBox();

    [DispId(2)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Close();

    [DispId(3)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Load();

    /// <summary>
    /// UnmanagedType.Struct marshals the object argument as a VARIANT.
    /// </summary>
    [DispId(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void LoadAsStream([In] [MarshalAs(UnmanagedType.Struct)] object AStream);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(6)]
    void LoadFromFile([In] [MarshalAs(UnmanagedType.BStr)] string FileName);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(7)]
    void LoadFromURL([In] [MarshalAs(UnmanagedType.BStr)] string URL);

    [DispId(8)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Open();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(15)]
    [return: MarshalAs(UnmanagedType.Interface)]
    ISeriesTextField AddField([In] [MarshalAs(UnmanagedType.BStr)] string AName, [In] int AIndex);
  }
}
