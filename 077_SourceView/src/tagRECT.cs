/*
 * Rectangle of four 32-bit edges, stored in the order left, top, right, bottom with 4-byte packing
 * for native interop.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct tagRECT
    {
        public int left;
        public int top;
        public int right;
        public int bottom;
    }
}
