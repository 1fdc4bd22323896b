/*
 * Four 32-bit edges in Left, Top, Right, Bottom order; sequential 4-byte packing keeps that layout
 * when marshalled.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("105CD928-ED20-11D4-93AC-006008A7EED4"), StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct TeeRect
    {
        public int Left;
        public int Top;
        public int Right;
        public int Bottom;
    }
}
