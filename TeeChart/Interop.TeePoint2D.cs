/*
 * Two 32-bit integers kept in declared order, 4-byte packed, for marshalling by value.
 */
namespace TeeChart
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("FA0DD785-212A-11D6-9597-006008A7EED4"), StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct TeePoint2D
    {
        public int X;
        public int Y;
    }
}
